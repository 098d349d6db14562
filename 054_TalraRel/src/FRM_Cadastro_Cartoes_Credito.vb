''' <summary>
''' Maintains the current store's credit card records, with a grid that lists the cards, a detail
''' panel that edits one card, and a toolbar that drives insert, save, delete, cancel and paging. On
''' load the form fills the operator combos, picks the TEF operator list by the configured TEF name,
''' and, outside web mode, loads the grid and shows the selected row. VariavelGravacao is the shared
''' insert-mode flag: IniciaGravacao sets it, FinalizaGravacao and BotaoCancela clear it, and grid
''' clicks, paging, Enter-to-submit and closing all check it first. Row holds the last grid row
''' handle and is shared by loading, cancelling, deleting and paging. Every read and write runs a
''' stored procedure string built with the FuncoesDados formatters and scoped by ConfigLoja. In web
''' mode the post-change paths clear the grid's data source instead of reloading it.
''' </summary>
Public Class FRM_Cadastro_Cartoes_Credito
    ''' <summary>
    ''' Permission flags checked before insert, save and delete. Public Boolean fields start as
    ''' False, so each of these actions is refused until the flags are set from outside the form.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    ''' <summary>
    ''' Last grid row handle used by this form. It is stored as Double and converted back when
    ''' passed to grid calls that take a row handle.
    ''' </summary>
    Private Row As Double
    ''' <summary>
    ''' Runs PageLoad once the skin is registered and closes the form when PageLoad reports failure.
    ''' Exceptions here are swallowed, so the form stays open if the close itself throws.
    ''' </summary>
    Private Sub FRM_Cadastro_Cartoes_Credito_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
    ''' Returns True only when every setup step finishes. On an exception it shows and logs the
    ''' message and returns False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' The shared error-context fields are set before any step below can fail.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Cartoes de Credito"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            cbOperadoraTopPay.DataSource = DalOperadora.RetornaListaTopPay()
            cbOperadoraTopPay.ValueMember = "Codigo"
            cbOperadoraTopPay.DisplayMember = "Nome"

            ' tefConfigurado runs one query per call, so both branches can query twice. A TEF name
            ' matching neither value, including the empty result when no TEF row is selected,
            ' hides the TEF combo and its label, which also changes which combo submits on Enter.
            If tefConfigurado() = "SITEF" Then
                lblOperadoraTef.Text = "Operadora SiTef:"
                cbOperadoraTef.DataSource = DalOperadora.RetornaListaSiTef()
                cbOperadoraTef.ValueMember = "Codigo"
                cbOperadoraTef.DisplayMember = "Nome"
            ElseIf tefConfigurado() = "AUTTAR" Then
                lblOperadoraTef.Text = "Operadora Auttar:"
                cbOperadoraTef.DataSource = DalOperadora.RetornaListaAuttar()
                cbOperadoraTef.ValueMember = "Codigo"
                cbOperadoraTef.DisplayMember = "Nome"
            Else
                cbOperadoraTef.Visible = False
                lblOperadoraTef.Visible = False
            End If
            ' Starts in browse mode with default field values before any record is shown.
            LimpaCampos()
            VariavelGravacao = False

            ' Setting the index raises cBoxPesquisa_SelectedIndexChanged, which clears the search
            ' text and applies the free-text format for index 1.
            cBoxPesquisa.SelectedIndex = 1

            ' Only outside web mode is the grid filled at startup. In web mode the grid starts
            ' empty and the restore button keeps its designer visibility.
            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = False Then 'se não é WEB vai mostrar o botão de restaurar
                btRestaurar.Visible = True
                ' A failed grid load makes PageLoad return False, which closes the form.
                If ModoCarregamentoGrade() = False Then PageLoad = False : Exit Function
                If GridView2.RowCount <> 0 Then
                    ' Uses the first selected row handle to show that card's details by its
                    ' numeric code.
                    Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Cartão"), False)
                End If

                ' An empty store opens directly in insert mode. IniciaGravacao(True) does this
                ' silently, so a user without Inserir just stays in browse mode with no message.
                If GridView2.DataRowCount = 0 Then
                    IniciaGravacao(True)
                End If
            End If

            PageLoad = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' Reads the selected TEF name from the local configuration database. Retorno1 is reset first,
    ''' so when no row has TefSelecionado = 1 the result is an empty string rather than a value left
    ''' over from an earlier lookup.
    ''' </summary>
    Private Function tefConfigurado() As String
        FuncoesDados.ComCLS.Retorno1 = ""
        Dim Sql As String = "SELECT [NomeTef] FROM [ConfiguracoesTef] WHERE [TefSelecionado] = 1"
        FuncoesDados.ComCLS.ProcuraCampos1("NomeTef", ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, Sql, False)

        tefConfigurado = FuncoesDados.ComCLS.Retorno1
    End Function
    ''' <summary>
    ''' Reloads the grid. When search text is present it reapplies the filter and returns True
    ''' whatever the filter finds, because FiltraGrade reports nothing back. Otherwise it runs the
    ''' full store listing and returns False only if that load fails or throws.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try
            If txtBuscaRapida.Text <> "" Then 'se tiver filtro
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If

            ' The full listing is scoped to the current store through ConfigLoja.
            If FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Me.GridControl2, "Execute Cartoes_Credito_Carrega_Grade " & FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                ModoCarregamentoGrade = False
                Exit Function
            End If

            ' True is set before the emptiness check, so an empty but successful load still counts
            ' as success.
            ModoCarregamentoGrade = True

            ' An empty grid sends focus to the search box and leaves the function. Otherwise the
            ' grid is shown and focused.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            Else
                GridControl2.Visible = True
                GridControl2.Focus()
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        ' Reached only after a full load that has rows, or after an exception, because the earlier
        ' exits leave the function. It is kept in its own Try so that an out-of-range handle
        ' cannot change the result already set.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Toolbar state for insert mode. The New button becomes the commit button, Cancel gets F4, and
    ''' Save and Delete lose both their enabled state and their F5/F6 shortcuts, so those keys
    ''' cannot fire during an insert.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True : btnMenuCancelar.ShortCut = Shortcut.F4
            btnMenuGravar.Enabled = False : btnMenuGravar.ShortCut = Shortcut.None
            btnMenuExcluir.Enabled = False : btnMenuExcluir.ShortCut = Shortcut.None
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Mirror of DesabilitaBotoesToolBar for browse mode. Cancel is disabled and loses F4, and Save
    ''' and Delete get F5 and F6 back.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False : btnMenuCancelar.ShortCut = Shortcut.None
            btnMenuGravar.Enabled = True : btnMenuGravar.ShortCut = Shortcut.F5
            btnMenuExcluir.Enabled = True : btnMenuExcluir.ShortCut = Shortcut.F6
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' True while a new card is being typed. BotaoInserir uses it to decide whether the New button
    ''' starts an insert or commits one, and navigation and closing are blocked while it is True.
    ''' </summary>
    Private VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Load is True only for the startup call, which suppresses the access-denied box. Without
    ''' Inserir nothing changes and the form stays in browse mode.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Not Inserir Then
                If Not Load Then FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            LimpaCampos()
            FuncoesDados.LimpaeFoco(txtNomeCartao, False)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Called after a successful insert when the user declines to add more cards. It leaves insert
    ''' mode, shows the new record, and outside web mode reloads the grid and focuses the new card's
    ''' row.
    ''' </summary>
    Private Sub FinalizaGravacao()
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            ' The insert sends no card code, so the new row is fetched by the GUID generated in
            ' InserirRegistro. That fetch fills lblCodigoCartao, which the grid scan below relies
            ' on.
            SelecionaRegistro(GuidRegistro, True)

            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = True Then
                GridControl2.DataSource = Nothing
                Exit Sub
            End If

            If ModoCarregamentoGrade() = False Then Exit Sub

            ' Linear scan by display text. For example, if the new card was given code 7, the
            ' first row whose "Código Cartão" shows 7 gets the focus. If no row matches, such as
            ' when a search filter excludes the new card, focus stays where it was.
            If GridView2.RowCount <> 0 Then
                Dim i As Integer
                For i = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(i, "Código Cartão") = lblCodigoCartao.Text Then
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next
            End If


        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one Execute statement whose positional arguments must stay in the procedure's
    ''' parameter order: GUID, name, user, days, discount, date flag, store, card type,
    ''' cbOperadoraTopPay value and cbOperadoraTef value.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False

        Try
            ' The GUID is stored in the field before the call so that FinalizaGravacao can find
            ' the new row. Each attempt overwrites it, even one that then fails.
            GuidRegistro = Guid.NewGuid().ToString()
            Dim SqlLocal As String = ""
            SqlLocal = SqlLocal + "Execute Cartoes_Credito_Inserir_Registro "
            SqlLocal += FuncoesDados.Formata_Texto_Dados(GuidRegistro)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Texto_Dados(Me.txtNomeCartao.Text)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Numerico_Dados(Me.txtNDias.Text)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Numerico_Dados(txtDescontoOperadora.Text)
            SqlLocal = SqlLocal & "," & FuncoesDados.Formata_Booelano_Dados(Me.chkDataBaseada.Checked)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Texto_Dados(cbTipoCartao.Text)
            ' The cbOperadoraTopPay value is formatted as a number and the cbOperadoraTef value as
            ' text. Swapping these formatters changes the literal passed to the procedure.
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Numerico_Dados(cbOperadoraTopPay.SelectedValue)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Texto_Dados(cbOperadoraTef.SelectedValue)

            ' A failed write returns False without a message from this method, and BotaoInserir
            ' then stops, leaving the form in insert mode.
            If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, SqlLocal, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then InserirRegistro = False : Exit Function

            InserirRegistro = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Its argument order differs from the insert. It has no GUID, the name comes first, then the
    ''' current timestamp, user, days, discount and date flag, then lblCodigoCartao as the row key,
    ''' then store, type and the two operator values.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False

        Try
            Dim SqlLocal As String = ""
            SqlLocal = SqlLocal + "Execute Cartoes_Credito_Update_Registro "
            SqlLocal += FuncoesDados.Formata_Texto_Dados(Me.txtNomeCartao.Text)
            ' The update time is taken from the local clock at the moment of the call, formatted
            ' with "-" as the date separator.
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Data_Dados_ST(Now, "-", False)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Numerico_Dados(Me.txtNDias.Text)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Numerico_Dados(txtDescontoOperadora.Text)
            SqlLocal = SqlLocal & "," & FuncoesDados.Formata_Booelano_Dados(Me.chkDataBaseada.Checked)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Numerico_Dados(Me.lblCodigoCartao.Text)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Texto_Dados(cbTipoCartao.Text)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Numerico_Dados(cbOperadoraTopPay.SelectedValue)
            SqlLocal = SqlLocal + "," + FuncoesDados.Formata_Texto_Dados(cbOperadoraTef.SelectedValue)

            If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, SqlLocal, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then UpdateRegistro = False : Exit Function

            UpdateRegistro = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' GUID of the last insert attempt. Only InserirRegistro writes it, and only FinalizaGravacao
    ''' reads it.
    ''' </summary>
    Private GuidRegistro As String
    ''' <summary>
    ''' Clears the panel, then loads one card either by GUID (TemGUID True, used after an insert) or
    ''' by numeric code (grid selection and paging). An empty result leaves the fields cleared and
    ''' still returns True. The wait cursor is restored in Finally on every path.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False
        Try
            LimpaCampos()

            Dim DataSet As System.Data.DataSet
            Dim Sql As String
            If TemGUID Then
                Sql = "Execute Cartoes_Credito_Seleciona_Registro_GUID " & FuncoesDados.Formata_Texto_Dados(Codigo) & "," & FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
            Else
                Sql = "Execute Cartoes_Credito_Seleciona_Registro " & FuncoesDados.Formata_Numerico_Dados(Codigo) & "," & FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
            End If

            ' Reads through FuncoesDados.ConexaoFuncoesDados rather than Config.ConexaoDados,
            ' which the writes use.
            DataSet = FuncoesDados.ComCLS.RetornaDataSet(FuncoesDados.ConexaoFuncoesDados, Sql, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)

            Dim i As Integer
            ' Each pass reads row 0 of the result, so only the first returned row is ever shown,
            ' however many rows come back.
            For i = 0 To DataSet.Tables(0).Rows.Count - 1
                If Not IsDBNull(DataSet.Tables(0).Rows(0)("Código Cartão")) Then
                    Me.lblCodigoCartao.Text = Convert.ToString(DataSet.Tables(0).Rows(0)("Código Cartão"))
                End If

                If Not IsDBNull(DataSet.Tables(0).Rows(0)("Operador")) Then
                    Me.txtOperador.Text = Convert.ToString(DataSet.Tables(0).Rows(0)("Operador"))
                End If

                If Not IsDBNull(DataSet.Tables(0).Rows(0)("Data Atualização")) Then
                    ' The value 01/01/1900 is treated as "never updated" and shown blank. Any
                    ' other date is shown in the short date format of the current culture.
                    If DataSet.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                        Me.txtDataAtualizacao.Text = ""
                    Else
                        ' Mid keeps at most the first 11 characters of the short date before
                        ' trimming.
                        Me.txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(DataSet.Tables(0).Rows(0)("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If

                If Not IsDBNull(DataSet.Tables(0).Rows(0)("Fechar Data Caixa")) Then
                    ' The stored value goes through text before CBool, so both "True"/"False" and
                    ' numeric text such as "1"/"0" convert.
                    Me.chkDataBaseada.Checked = CBool(Convert.ToString(DataSet.Tables(0).Rows(0)("Fechar Data Caixa")))
                End If

                If Not IsDBNull(DataSet.Tables(0).Rows(0)("Nome Cartão")) Then
                    Me.txtNomeCartao.Text = Convert.ToString(DataSet.Tables(0).Rows(0)("Nome Cartão"))
                End If

                If Not IsDBNull(DataSet.Tables(0).Rows(0)("No Dias")) Then
                    Me.txtNDias.Text = Convert.ToString(DataSet.Tables(0).Rows(0)("No Dias"))
                End If

                If Not IsDBNull(DataSet.Tables(0).Rows(0)("Desconto")) Then
                    ' Shown with two decimals in the current culture; for example, a stored 3.5
                    ' appears as 3.50 with the local decimal separator.
                    Me.txtDescontoOperadora.Text = FormatNumber(Convert.ToString(DataSet.Tables(0).Rows(0)("Desconto")), 2)
                End If

                If Not IsDBNull(DataSet.Tables(0).Rows(0)("Tipo Cartão")) Then
                    Me.cbTipoCartao.Text = Convert.ToString(DataSet.Tables(0).Rows(0)("Tipo Cartão"))
                End If

                If Not IsDBNull(DataSet.Tables(0).Rows(0)("Operadora")) Then
                    ' The combos bind on "Codigo", so the stored operator code is matched against
                    ' that member as text.
                    cbOperadoraTopPay.SelectedValue = DataSet.Tables(0).Rows(0)("Operadora").ToString
                End If

                If Not IsDBNull(DataSet.Tables(0).Rows(0)("OperadoraCartao")) Then
                    cbOperadoraTef.SelectedValue = DataSet.Tables(0).Rows(0)("OperadoraCartao").ToString
                End If
            Next

            SelecionaRegistro = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Sets the defaults for a blank card: no code, the current user as operator, no date,
    ''' unchecked flag, zero days, type CRÉDITO, both operator combos set to value 0, and a zero
    ''' discount with two decimals. An empty lblCodigoCartao is what save and delete later test to
    ''' mean "nothing selected".
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            Me.lblCodigoCartao.Text = ""
            Me.txtOperador.Text = ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome
            Me.txtDataAtualizacao.Text = ""
            Me.chkDataBaseada.Checked = False
            Me.txtNomeCartao.Text = ""
            Me.txtNDias.Text = 0
            cbTipoCartao.Text = "CRÉDITO"
            cbOperadoraTopPay.SelectedValue = 0
            cbOperadoraTef.SelectedValue = 0
            Me.txtDescontoOperadora.Text = FormatNumber(0, 2)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Checks the fields in a fixed order: trimmed name, then days, then discount. It stops at the
    ''' first empty one with a message and focus on that field. Days and discount are tested for
    ''' empty text only, not for their numeric value.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        Try
            If Trim(Me.txtNomeCartao.Text) = "" Then
                MsgBox("Formato inválido: Nome do Cartão em branco!", vbExclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Me.txtNomeCartao.Focus()
                Exit Function
            ElseIf Me.txtNDias.Text = "" Then
                MsgBox("Formato inválido: Nº de Dias em branco!", vbExclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Me.txtNDias.Focus()
                Exit Function
            ElseIf Me.txtDescontoOperadora.Text = "" Then
                MsgBox("Formato inválido: Desconto em branco!", vbExclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Me.txtDescontoOperadora.Focus()
                Exit Function
            End If

            VerificaCamposObrigatorio = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Two-phase handler for the New button. Outside insert mode it starts an insert. In insert
    ''' mode it validates and commits, checking in this order: TEF operator uniqueness, discount
    ''' ceiling, required fields, then the write itself. Any failed step leaves the form in insert
    ''' mode with the typed values kept.
    ''' </summary>
    Private Function BotaoInserir() As Boolean

        BotaoInserir = False

        Try
            If VariavelGravacao = True Then
                If bandeiraJaSelecionada() Then
                    MessageBox.Show(Me, "A operadora selecionada já está associada a outro cartão.", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Function
                End If

                ' Ceiling for new cards. For example, a discount of 100,00 is refused here and
                ' 99,99 is accepted. Saving an existing card uses 100 instead.
                If FuncoesDados.C_dblCampo(Me.txtDescontoOperadora.Text) > FuncoesDados.C_dblCampo("99,99") Then
                    MsgBox("O valor do desconto não pode ser maior que 99,99% !", vbExclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtDescontoOperadora, False)
                    BotaoInserir = False
                    Exit Function
                End If

                If VerificaCamposObrigatorio() = False Then BotaoInserir = False : Exit Function
                If InserirRegistro() = False Then BotaoInserir = False : Exit Function

                ' Lets pending UI messages run before the modal question appears.
                Application.DoEvents()

                ' Yes keeps insert mode on, because VariavelGravacao is not cleared, and blanks
                ' the panel for the next card. No falls through to FinalizaGravacao, which returns
                ' to browse mode and shows the saved card.
                If FuncoesDados.MontaMsgBox("Deseja cadastrar mais fichas?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbYes Then
                    LimpaCampos()
                    If ClassesMisterChefNet.Configuracoes.Config.TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    Me.txtNomeCartao.Focus()
                    Exit Function
                End If

                FinalizaGravacao()
                txtBuscaRapida.Focus()

            Else
                IniciaGravacao(False)
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Leaves insert mode without writing anything. If the grid has rows, it reloads the first
    ''' selected row's card into the panel; otherwise the panel stays blank.
    ''' </summary>
    Private Function BotaoCancela() As Boolean

        BotaoCancela = False

        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()

            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                Dim Codigo As Object = GridView2.GetRowCellDisplayText(Row, "Código Cartão")
                SelecionaRegistro(Codigo, False)
            End If

            txtBuscaRapida.Focus()

            BotaoCancela = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Saves edits to an existing card. It requires a loaded card (non-empty lblCodigoCartao), the
    ''' Gravar permission, a TEF operator not used by another card in the store, a discount no
    ''' higher than 100, the required fields and a Yes on the confirmation, in that order. The
    ''' result is not set to True on any path, and none of its callers in this form read it.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        BotaoGravar = False

        Try
            If Me.lblCodigoCartao.Text = "" Then FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome) : Exit Function
            If Gravar = False Then FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome) : Exit Function

            If bandeiraJaSelecionada() Then
                MessageBox.Show(Me, "A operadora selecionada já está associada a outro cartão.", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If

            ' Here 100 itself passes and, for example, 100,01 is refused. New cards stop at 99,99.
            If FuncoesDados.C_dblCampo(Me.txtDescontoOperadora.Text) > FuncoesDados.CDbl2("100") Then
                MsgBox("O valor do desconto não pode ser maior que 100% !", vbExclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(Me.txtDescontoOperadora, False)
                BotaoGravar = False
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then BotaoGravar = False : Exit Function

            Application.DoEvents()

            If FuncoesDados.MontaMsgBox("Gravar esta ficha?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbNo Then BotaoGravar = False : Exit Function
            If UpdateRegistro() = False Then BotaoGravar = False : Exit Function

            ' Outside web mode the grid is reloaded and the panel keeps the saved values. In web
            ' mode the panel and grid are both cleared.
            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = False Then
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If
            txtBuscaRapida.Focus()

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Deletes the loaded card after checking selection, the Excluir permission and a confirmation.
    ''' Outside web mode it reloads the grid and shows the card now at the same position, or the
    ''' last card when the deleted one was at the end.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean

        BotaoExcluir = False

        Try
            If Me.lblCodigoCartao.Text = "" Then FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome) : Exit Function
            If Excluir = False Then FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome) : Exit Function

            ' vbDefaultButton2 makes No the default, so pressing Enter on this box does not
            ' delete.
            If MsgBox("Deseja excluir o cartão:" + Me.txtNomeCartao.Text + "?", vbYesNo + vbQuestion + vbDefaultButton2, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbNo Then BotaoExcluir = False : Exit Function

            Dim Sql As String = Nothing
            Sql = Sql + "Execute Cartoes_Credito_Delete_Registro "
            Sql = Sql + FuncoesDados.Formata_Numerico_Dados(Me.lblCodigoCartao.Text)
            Sql = Sql + "," + FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)

            If FuncoesDados.ComCLS.DeletaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Sql, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then BotaoExcluir = False : Exit Function

            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = False Then
                ModoCarregamentoGrade()
                ' Row still holds the handle from before the reload. For example, with 5 rows and
                ' handle 4 (the last) deleted, the reload gives 4 rows. Handle 4 then shows empty
                ' text, so Row becomes 3 and that card is shown. With handle 2 deleted, handle 2
                ' now shows what was the next card.
                If GridView2.RowCount <> 0 Then
                    Dim Codigo As Object = GridView2.GetRowCellDisplayText(Row, "Código Cartão")
                    If Codigo = "" Then
                        Row = GridView2.RowCount - 1
                        Codigo = GridView2.GetRowCellDisplayText(Row, "Código Cartão")
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(Codigo, False)
                Else
                    LimpaCampos()
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            txtBuscaRapida.Focus()

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Closing is refused while an insert is open. Otherwise it asks first, and only Yes closes the
    ''' form.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If VariavelGravacao = False Then
                If FuncoesDados.MontaMsgBox("Deseja encerrar a tela?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbYes Then Me.Close()
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the next grid row's card and moves focus to it. It does nothing on an empty grid, at
    ''' the last row, or when the next row shows no code. For example, with row 2 of 5 selected it
    ''' loads row 3.
    ''' </summary>
    Private Sub ProximoRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Sub

            Row = GridView2.GetSelectedRows(0)
            Dim Codigo As String = GridView2.GetRowCellDisplayText(Row + 1, "Código Cartão")

            If Codigo = "" Then Exit Sub

            SelecionaRegistro(Codigo, False)
            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Shows the previous grid row's card. It stops at row 0, so the first row has no predecessor.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows(0) = 0 Then Exit Sub
            Row = GridView2.GetSelectedRows(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código Cartão"), False)
            GridView2.FocusedRowHandle = Row - 1
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the focused row's card. Negative handles, used for no focus or for group rows, are
    ''' ignored. The display text is converted to Integer, and non-numeric text throws into the
    ''' empty Catch and does nothing.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub

            Dim Codigo As Integer = GridView2.GetRowCellDisplayText(Row, "Código Cartão")
            SelecionaRegistro(Codigo, False)

        Catch ex As Exception

        End Try
    End Sub

#Region "Grid e Filtro"
    ''' <summary>
    ''' Enter in the search box runs the filter with the current search field.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clears the search text first so that ModoCarregamentoGrade does a full store load instead of
    ''' reapplying the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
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
    ''' Filters the grid by the field chosen in cBoxPesquisa, whose text is passed to the procedure.
    ''' Indexes 0, 2 and 3 use the numeric procedure. Indexes 1 and 4 use the text procedure with
    ''' the search wrapped in % signs, so "abc" becomes "%abc%" and matches anywhere in the field.
    ''' Any other index leaves Sql empty.
    ''' </summary>
    Private Sub FiltraGrade()
        Try
            If txtBuscaRapida.Text = "" Then
                FuncoesDados.MontaMsgBox("Use algum critério!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            Dim Sql As String = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 2, 3
                    Sql = "Execute Cartoes_Credito_Filtra_Grade_Numerico " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Numerico_Dados(txtBuscaRapida.Text) & "," & FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
                Case 1, 4
                    Sql = "Execute Cartoes_Credito_Filtra_Grade_Texto " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%") & "," & FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
            End Select

            ' The filtered result replaces the grid contents through the same loader used for the
            ' full listing.
            If FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Me.GridControl2, Sql, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar a lista!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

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
    ''' <summary>
    ''' Sets the input format and length for each search field, and this has to agree with the
    ''' numeric/text split in FiltraGrade: indexes 1 and 4 take free text up to 50 characters, 3
    ''' takes a decimal up to 6, and 0 and 2 take an integer up to 4. The old search text is cleared
    ''' because it may not fit the new format.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            Me.txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 1, 4
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.NenhumFormato
                    txtBuscaRapida.MaxLength = 50
                Case 3
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Decimal321
                    txtBuscaRapida.MaxLength = 6
                Case 0, 2
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroInteiro
                    txtBuscaRapida.MaxLength = 4
            End Select

            txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Handled on KeyUp, after the grid has already moved its focus, so SelecionaLinhaGrid reads
    ''' the new row. Enter also moves to the name field for editing. Nothing happens during an
    ''' insert, so typed values are not overwritten.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    txtNomeCartao.Focus()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A click loads the clicked card only in browse mode, which protects an open insert.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If VariavelGravacao = False Then SelecionaLinhaGrid()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Expands every group after the user groups by a column, so rows are not hidden inside
    ''' collapsed groups.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' PageDown and PageUp page through cards only in browse mode. Escape always reaches FechaTela,
    ''' which itself refuses to close during an insert.
    ''' </summary>
    Private Sub FRM_Cadastro_Cartoes_Credito_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub

                ElseIf e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter on the checkbox moves to the next control. Marking the key handled stops the default
    ''' Enter processing.
    ''' </summary>
    Private Sub chkDataBaseada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkDataBaseada.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs the filter only when search field index 2 is selected.
    ''' </summary>
    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If cBoxPesquisa.SelectedIndex = 2 Then FiltraGrade()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter runs the filter, the same as in the main search box.
    ''' </summary>
    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On Enter the days field and the default "0" are passed to PreencheComValorPadrao.
    ''' </summary>
    Private Sub txtNDias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNDias.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(Me.txtNDias, "0")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter on the card type combo moves to the next control instead of being processed by the
    ''' combo.
    ''' </summary>
    Private Sub cbTipoCartao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbTipoCartao.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' One-shot flag so that only the first paint sets the starting focus. Later repaints leave the
    ''' focus alone.
    ''' </summary>
    Dim AberturaTela As Boolean = True
    Private Sub FRM_Cadastro_Cartoes_Credito_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If AberturaTela Then
                If ClassesMisterChefNet.Configuracoes.Config.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    ' Outside web mode, a store with cards starts in the search box. An empty
                    ' store starts in the name field, which matches the insert mode PageLoad opens
                    ' in that case.
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtNomeCartao.Focus()
                    End If
                End If
            End If
            AberturaTela = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProximo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            If VariavelGravacao = False Then ProximoRegistro()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAnterior_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If VariavelGravacao = False Then AnteriorRegistro()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuNovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCancelar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuGravar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExcluir_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter here submits the form only when the TEF combo is hidden, because this combo is then
    ''' the last field. Otherwise the TEF combo's own Enter handler submits. An empty discount gets
    ''' the default "0,00" first, and insert mode decides between committing the insert and saving
    ''' the loaded card.
    ''' </summary>
    Private Sub cbOperadora_KeyDown(sender As Object, e As KeyEventArgs) Handles cbOperadoraTopPay.KeyDown
        Try
            If Not cbOperadoraTef.Visible Then
                If e.KeyCode = Keys.Enter Then
                    FuncoesDados.PreencheComValorPadrao(Me.txtDescontoOperadora, "0,00")

                    If VariavelGravacao Then
                        BotaoInserir()
                    Else
                        BotaoGravar()
                    End If

                    e.Handled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same submit rule as for the operator combo, but without a Try, so exceptions from here are
    ''' not caught in this handler.
    ''' </summary>
    Private Sub cbOperadoraTef_KeyDown(sender As Object, e As KeyEventArgs) Handles cbOperadoraTef.KeyDown
        If e.KeyCode = Keys.Enter Then
            FuncoesDados.PreencheComValorPadrao(Me.txtDescontoOperadora, "0,00")

            If VariavelGravacao Then
                BotaoInserir()
            Else
                BotaoGravar()
            End If

            e.Handled = False
        End If
    End Sub

#Region "Validação"
    ''' <summary>
    ''' Returns True when another card in the same store already uses the selected TEF operator.
    ''' Operator values of 0 or less, such as the default set by LimpaCampos, skip the check. The
    ''' current card's code is excluded so a card does not clash with itself. For example, if cards
    ''' 3 and 5 in store 1 both use operator 12, saving card 5 counts card 3 and is blocked.
    ''' </summary>
    Private Function bandeiraJaSelecionada() As Boolean
        If FuncoesDados.C_numCampo(cbOperadoraTef.SelectedValue, False) > 0 Then
            Dim SqlLocal As String = String.Format("SELECT COUNT(*) CONT FROM [Cartões Crédito] WHERE [OperadoraCartao] = {0} AND [Loja] = {1} AND [Código Cartão] <> {2}", Util.Texto.banco(cbOperadoraTef.SelectedValue, 0, False), Util.Texto.banco(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, 0, False), Util.Numero.banco(lblCodigoCartao.Text, False))
            FuncoesDados.ComCLS.ProcuraCampos1("CONT", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, SqlLocal, ClassesMisterChefNet.Configuracoes.Config.TemWEB)
            ' Any count above zero blocks the write. The count comes back through Retorno1.
            If FuncoesDados.C_numCampo(FuncoesDados.ComCLS.Retorno1, False) > 0 Then
                Return True
            End If
        End If

        Return False
    End Function
#End Region
End Class
