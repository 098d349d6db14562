' Lists the addresses of one client, identified by the store and client codes given to the
' constructor, in a grid, and edits the focused address in detail fields below it. On load the
' state and region combos and the grid are filled, then either the first row is shown or, when the
' client has no address, the form opens directly in insert mode. Focusing a grid row copies its
' cells into the fields. The toolbar buttons build stored-procedure commands for insert, update
' and activate/deactivate, then reload the grid and restore the focused row. The VariavelGravacao
' flag marks insert mode and decides toolbar state, whether the grid may change rows and whether
' the form may close. When Config.TemWEB is set, the grid is never loaded and its data source is
' cleared instead.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util

Public Partial Class FRM_Cadastro_ClientesEnderecos

#Region "Variáveis Públicas do Formulário"

    Public Inserir, Gravar, Excluir As Boolean

    ''' <summary>
    ''' True only while a new address is being typed, from IniciaGravacao until FinalizaGravacao or
    ''' BotaoCancela. LimpaCampos, FechaTela, the grid key and focus handlers and the region Enter
    ''' key all branch on it.
    ''' </summary>
    Private VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Last grid row handle worked on. It is saved before each grid reload so that
    ''' CarregamentoGridEnderecos can put focus back on the same position afterwards.
    ''' </summary>
    Private Row As Double
    Private GUID As String
    ''' <summary>
    ''' Stays True until the first Paint, so the form focuses the identification field once and not
    ''' on every repaint.
    ''' </summary>
    Dim AberturaTela As Boolean = True
    ''' <summary>
    ''' Client and store codes fixed at construction. For example, store 3 and client 15 produce the
    ''' load call "Clientes_Endereco_Carrega_Grade 3, 15, 0", and the same codes are the last two
    ''' arguments of the insert call.
    ''' </summary>
    Private _idCliente As Integer = 0
    Private _lojaCliente As Integer = 0
    ''' <summary>
    ''' Reset to 0 by LimpaCampos each time the fields are cleared.
    ''' </summary>
    Private _idEndereco As Integer = 0
    ''' <summary>
    ''' Raised while the grid is rebound or while the focus handler moves focus back itself. In
    ''' insert mode, this keeps gridViewEnderecos_FocusedRowChanged from treating those programmatic
    ''' moves as the user leaving the row.
    ''' </summary>
    Private IgnoraTrocaLinha As Boolean = False

#End Region

#Region "Métodos,Procedimentos e Funções Privadas do Formulário"


    ''' <summary>
    ''' The codes must be stored before Load runs, because PageLoad and every later command read
    ''' them from the fields.
    ''' </summary>
    Public Sub New(ByVal idCliente As Integer, ByVal lojaCliente As Integer)

        InitializeComponent()

        _idCliente = idCliente
        _lojaCliente = lojaCliente

    End Sub

    ''' <summary>
    ''' Registers the skin assembly first, then runs PageLoad and closes the form whenever it
    ''' returns False. Exceptions are swallowed here because PageLoad already logs its own.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' registrando temas
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Try
            If Not PageLoad() Then Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. The fields are cleared, the combos are filled before the grid, and only
    ''' then is a row selected, because SelecionaRegistro sets the combo values by code and needs
    ''' those lists in place.
    ''' </summary>
    Private Function PageLoad() As Boolean

        Try
            ' Runs while VariavelGravacao is still False, so the Enabled state of the fields is
            ' left alone.
            Call LimpaCampos()
            VariavelGravacao = False


            ' In web mode none of the lists or the grid are loaded, and the function still returns
            ' True.
            If Not Config.TemWEB Then

                'Preenchimento ComboBox de UF
                Dim strSql As String = "SELECT [Codigo IBGE] as 'Codigo', UPPER([Sigla UF]) as 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc"
                ' The combo shows the state abbreviation and keeps the IBGE state code as its
                ' value. cboUF_SelectedIndexChanged uses that code to filter the city list.
                PreencheComboBox(cboUF, strSql, "Sigla", "Codigo")

                'Preenchimento de Regiao
                strSql = "SELECT Codigo_Regiao, UPPER(Nome_regiao) Nome_regiao FROM [Regiao_Cadastro] ORDER BY [NOME_REGIAO]"
                ' Region is the only combo that InserirRegistro and UpdateRegistro treat as
                ' optional, sending 0 when nothing is selected.
                PreencheComboBox(cboRegiao, strSql, "Nome_regiao", "Codigo_Regiao")

                'Carrega Grid Endereços.
                If Not CarregamentoGridEnderecos() Then Return False

                If gridViewEnderecos.RowCount <> 0 Then
                    ' Row takes the first selected row, while SelecionaRegistro reads whichever
                    ' row is focused.
                    Row = gridViewEnderecos.GetSelectedRows(0)
                    SelecionaRegistro()
                End If

                ' A client with no address rows opens directly in insert mode, with the toolbar
                ' switched and the fields cleared and enabled.
                If gridViewEnderecos.DataRowCount = 0 Then
                    'Quando eh inserido um novo cliente qd o mesmo eh do regime acima do SN.
                    'nao sao encontrados enderecos, portanto o programa executa uma inclusao automatica.
                    Call IniciaGravacao(True)

                End If


            End If

            Return True

        Catch ex As Exception
            ' After logging, the function falls through and returns its default False, so the Load
            ' handler closes the form.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Rebinds the grid through the load procedure, with a fixed third argument of 0. It returns
    ''' False when that call fails or throws. The Finally block lowers IgnoraTrocaLinha even on
    ''' failure; otherwise the insert-mode row lock would stay off for good.
    ''' </summary>
    Private Function CarregamentoGridEnderecos() As Boolean

        Try
            IgnoraTrocaLinha = True

            If Not CarregaGridTotalLocal(Config.ConexaoDados, gridControlEnderecos, "Clientes_Endereco_Carrega_Grade " & _lojaCliente.ToString & ", " & _idCliente.ToString & ", 0", Config.TemWEB) Then Return False
            gridControlEnderecos.Visible = True

            Try
                ' Puts focus back on the saved handle. If the assignment fails after the rebind,
                ' the error is ignored and the grid keeps its default focus.
                gridViewEnderecos.FocusedRowHandle = Row
            Catch ex As Exception

            End Try

            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            IgnoraTrocaLinha = False
        End Try
    End Function

    ''' <summary>
    ''' Switches the toolbar into insert mode. The main button becomes "save new", Cancel gets F4,
    ''' and Gravar and AtivarDesativar are disabled with their shortcuts removed, so only saving or
    ''' cancelling the new address is possible.
    ''' </summary>
    Private Sub DesabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)

            btnMenuGravar.Enabled = False
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.None)

            btnMenuAtivarDesativar.Enabled = False
            btnMenuAtivarDesativar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.None)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Undoes DesabilitaBotoesToolBar. The main button goes back to "insert", Cancel loses F4,
    ''' Gravar gets F5 and the activate toggle gets F6.
    ''' </summary>
    Private Sub HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"

            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.None)

            btnMenuGravar.Enabled = True
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)

            btnMenuAtivarDesativar.Enabled = True
            btnMenuAtivarDesativar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The flag is set before LimpaCampos on purpose: with it True, LimpaCampos re-enables every
    ''' field, including those SelecionaRegistro disabled for a principal address.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try

            VariavelGravacao = True
            Call DesabilitaBotoesToolBar()
            Call LimpaCampos()

            txtIdentificacao.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode. It refills the fields from the row still focused, then reloads the grid
    ''' outside web mode, which restores focus to the saved Row.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        Try
            VariavelGravacao = False
            Call HabilitaBotoesToolBar()
            txtIdentificacao.ReadOnly = False
            Call SelecionaRegistro()

            If Config.TemWEB Then
                gridControlEnderecos.DataSource = Nothing
            Else
                If Not CarregamentoGridEnderecos() Then Return False
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds the insert procedure call with twelve positional arguments: the six text fields,
    ''' city, state and region codes, user name, store and client. Each value is formatted by
    ''' Texto.banco or Numero.banco. Returns False when the command fails. On an exception it shows
    ''' and records the message and returns the default False.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        Try
            Dim sbSql As New System.Text.StringBuilder

            sbSql.AppendFormat("Clientes_Endereco_Inserir {0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9}, {10}, {11} ", Texto.banco(txtIdentificacao.Text, 0, False), _
                                                                                                                            Texto.banco(txtEndereco.Text, 0, False), _
                                                                                                                            Texto.banco(txtNumero.Text, 0, False), _
                                                                                                                            Texto.banco(txtComplemento.Text, 0, False), _
                                                                                                                            Texto.banco(txtBairro.Text, 0, False), _
                                                                                                                            Texto.banco(txtCEP.Text, 0, False), _
                                                                                                                            Numero.banco(CStr(cboCidade.SelectedValue), False), _
                                                                                                                            Numero.banco(CStr(cboUF.SelectedValue), False), _
                                                                                                                            Numero.banco(CStr(IIf(cboRegiao.SelectedIndex > -1, cboRegiao.SelectedValue, 0)), False), _
                                                                                                                            Texto.banco(Config.ConfigUsuarioNome, 0, False), _
                                                                                                                            Numero.banco(CStr(_lojaCliente), False), _
                                                                                                                            Numero.banco(CStr(_idCliente), False))

            ' The same helper runs the command for local or web mode, chosen by Config.TemWEB.
            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sbSql.ToString, Config.TemWEB) Then Return False

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds the update call with eleven arguments. The last one is the GUID of the focused row,
    ''' so the focused row must be the one whose values are in the fields. BotaoGravar checks that a
    ''' row is focused, and the focus handler keeps the fields in step with it.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        Try

            Dim sbSql As New System.Text.StringBuilder
            Dim idRegistro As Guid

            ' If the ObjectId cell does not hold a Guid, the cast throws and the catch logs the
            ' error, so the function returns False.
            idRegistro = CType(gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColObjectId), System.Guid)

            sbSql.AppendFormat("Clientes_Endereco_Atualizar {0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9}, {10} ", Texto.banco(txtIdentificacao.Text, 0, False), _
                                                                                                                      Texto.banco(txtEndereco.Text, 0, False), _
                                                                                                                      Texto.banco(txtNumero.Text, 0, False), _
                                                                                                                      Texto.banco(txtComplemento.Text, 0, False), _
                                                                                                                      Texto.banco(txtBairro.Text, 0, False), _
                                                                                                                      Texto.banco(txtCEP.Text, 0, False), _
                                                                                                                      Numero.banco(CStr(cboCidade.SelectedValue), False), _
                                                                                                                      Numero.banco(CStr(cboUF.SelectedValue), False), _
                                                                                                                      Numero.banco(CStr(IIf(cboRegiao.SelectedIndex > -1, cboRegiao.SelectedValue, 0)), False), _
                                                                                                                      Texto.banco(Config.ConfigUsuarioNome, 0, False), _
                                                                                                                      Texto.banco(idRegistro.ToString, 0, False))

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sbSql.ToString, Config.TemWEB) Then Return False



            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Copies every column of the focused row into the detail fields, then sets edit rights and the
    ''' toggle caption from the row's flags. It exits early when no data row is focused.
    ''' </summary>
    Private Sub SelecionaRegistro()

        Dim PontoVenda As String

        Cursor.Current = Cursors.WaitCursor

        Try

            If gridViewEnderecos.FocusedRowHandle < 0 Then Exit Sub

            ' Clearing first means that if a later read throws, no value from the previous row is
            ' left in a field.
            Call LimpaCampos()

            PontoVenda = gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColIdentificacao).ToString
            txtIdentificacao.Text = PontoVenda

            PontoVenda = gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColEndereco).ToString
            txtEndereco.Text = PontoVenda

            PontoVenda = gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColNumero).ToString
            txtNumero.Text = PontoVenda

            PontoVenda = gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColComplemento).ToString
            txtComplemento.Text = PontoVenda

            PontoVenda = gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColBairro).ToString
            txtBairro.Text = PontoVenda

            PontoVenda = gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColCEP).ToString
            txtCEP.Text = PontoVenda

            PontoVenda = gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColCodigoUfIbge).ToString
            ' The state is set before the city. Changing cboUF refills cboCidade with that state's
            ' cities, and any city value set earlier would be lost.
            cboUF.SelectedValue = PontoVenda

            PontoVenda = gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColCodigoCidadeIbge).ToString
            cboCidade.SelectedValue = PontoVenda

            PontoVenda = gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColCodigoRegiao).ToString
            cboRegiao.SelectedValue = PontoVenda

            PontoVenda = gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColOperador).ToString
            txtOperador.Text = PontoVenda

            ' Only the date part is kept, but DateTime.ToString still appends a midnight time in
            ' the current culture format.
            txtDataAtualizacao.Text = Convert.ToDateTime(gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColDataAtualizacao)).Date.ToString


            Dim blnAtivo As Boolean = CType(gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColAtivo), Boolean)
            ' BotaoAtivarDesativar decides the direction by comparing this caption text, so both
            ' strings must stay exactly as written in both places.
            btnMenuAtivarDesativar.Caption = IIf(blnAtivo, "Desativar Endereço", "Ativar Endereço")

            ' A principal address cannot be edited in its fields or toggled. Only the footer text
            ' and the restriction label change between the two cases.
            Dim blnEnderecoPrincipal As Boolean = CType(gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColPrincipal), Boolean)
            txtIdentificacao.Enabled = Not blnEnderecoPrincipal
            txtEndereco.Enabled = Not blnEnderecoPrincipal
            txtNumero.Enabled = Not blnEnderecoPrincipal
            txtComplemento.Enabled = Not blnEnderecoPrincipal
            txtBairro.Enabled = Not blnEnderecoPrincipal
            txtCEP.Enabled = Not blnEnderecoPrincipal
            cboUF.Enabled = Not blnEnderecoPrincipal
            cboCidade.Enabled = Not blnEnderecoPrincipal
            cboRegiao.Enabled = Not blnEnderecoPrincipal

            If blnEnderecoPrincipal Then
                BloqueiaMenu(btnMenuAtivarDesativar)
                lblRodaPe.Text = "   F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   "
                lblRestricao.Visible = True
            Else
                DesbloqueiaMenu(btnMenuAtivarDesativar, Shortcut.F6)
                lblRodaPe.Text = "   F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - " & IIf(blnAtivo, "Desativar Endereço", "Ativar Endereço")
                lblRestricao.Visible = False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            ' Also runs after the early Exit Sub, so the wait cursor is always reset.
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Empties all detail fields and combos. It re-enables them only in insert mode; otherwise it
    ''' keeps whatever Enabled state SelecionaRegistro set for the current row.
    ''' </summary>
    Private Sub LimpaCampos()

        Try
            If VariavelGravacao = True Then
                txtIdentificacao.Enabled = True
                txtEndereco.Enabled = True
                txtNumero.Enabled = True
                txtComplemento.Enabled = True
                txtBairro.Enabled = True
                txtCEP.Enabled = True
                cboUF.Enabled = True
                cboCidade.Enabled = True
                cboRegiao.Enabled = True
            End If

            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""

            txtIdentificacao.Text = ""

            txtIdentificacao.Text = ""
            txtEndereco.Text = ""
            txtNumero.Text = ""
            txtComplemento.Text = ""
            txtBairro.Text = ""
            ' Setting the index to -1 fires cboUF_SelectedIndexChanged with no value, which the
            ' handler's guard skips, so the city list is not reloaded.
            cboUF.SelectedIndex = -1
            cboCidade.SelectedIndex = -1
            txtCEP.Text = ""
            cboRegiao.SelectedIndex = -1
            _idEndereco = 0
            lblRestricao.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks the required fields in screen order and stops at the first failure, showing a message
    ''' and focusing that field. Values are trimmed, so input made only of spaces counts as empty.
    ''' Identification, complement, CEP and region are not checked. For example, with street filled
    ''' and number blank, only the number message appears and the function returns False.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean

        Try
            If String.IsNullOrEmpty(txtEndereco.Text.Trim) Then
                MessageBox.Show(Me, "Formato inválido: Endereço em branco!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtEndereco.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(txtNumero.Text.Trim) Then
                MessageBox.Show(Me, "Formato inválido: Número em branco!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtNumero.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(txtBairro.Text.Trim) Then
                MessageBox.Show(Me, "Formato inválido: Bairro em branco!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtBairro.Focus()
                Return False
            End If

            ' The combos are judged by their displayed text, not by a selected value.
            If String.IsNullOrEmpty(cboUF.Text.Trim) Then
                MessageBox.Show(Me, "Formato inválido: UF em branco!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cboUF.Focus()
                Return False
            End If

            If String.IsNullOrEmpty(cboCidade.Text.Trim) Then
                MessageBox.Show(Me, "Formato inválido: Cidade em branco!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cboCidade.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' The same button works in two steps. Outside insert mode it only starts insertion. Inside
    ''' insert mode it validates and inserts, then asks whether to add another address. Yes keeps
    ''' insert mode with cleared fields and a refreshed grid; No finishes with FinalizaGravacao.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        Try
            If Me.VariavelGravacao = True Then

                'primeiro verifica os campos obrigatorios.
                If Not VerificaCamposObrigatorio() Then Return False

                'Insere Registro 
                If Not InserirRegistro() Then Return False

                ' Lets pending paint messages run before the modal question appears.
                Application.DoEvents()

                If MontaMsgBox("Deseja cadastrar mais fichas?", vbYesNo, Config.paf_nome) = vbYes Then
                    'Limpa os campos
                    Call LimpaCampos()

                    'Atualiza a grid
                    If Not Config.TemWEB Then
                        ' The reload raises IgnoraTrocaLinha, so the insert-mode row lock does not
                        ' revert the focus changes the rebind causes.
                        Call CarregamentoGridEnderecos()
                    Else
                        gridControlEnderecos.DataSource = Nothing
                    End If
                    txtIdentificacao.Focus()

                Else
                    'finaliza gravacao
                    Call FinalizaGravacao()
                End If
            Else
                Call IniciaGravacao(False)
            End If

            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try


    End Function
    ''' <summary>
    ''' Leaves insert mode without saving. The flag is cleared before LimpaCampos so the fields keep
    ''' their state, and SelecionaRegistro then sets Enabled again from the selected row's principal
    ''' flag. With no rows, the fields stay as they were.
    ''' </summary>
    Private Sub BotaoCancela()

        Try
            VariavelGravacao = False

            Call HabilitaBotoesToolBar()

            'limpa os campos
            LimpaCampos()

            If gridViewEnderecos.RowCount <> 0 Then
                'Moves to the first selected Row in the grid
                Row = gridViewEnderecos.GetSelectedRows(0)

                'Populates the record fields
                SelecionaRegistro()

            End If


        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Saves edits to the focused existing address. It needs a focused row, passing validation and
    ''' a Yes answer, then runs the update. Outside web mode it reloads and puts focus back on the
    ''' saved row; if the grid comes back empty, it clears the fields.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        Try

            ' Saved before the reload so focus can return to the same position.
            Row = gridViewEnderecos.FocusedRowHandle

            If Row < 0 Then
                Exit Function
            End If


            If Not VerificaCamposObrigatorio() Then Return False

            If MontaMsgBox("Gravar esta ficha?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Return False


            If Not UpdateRegistro() Then Return False


            If Not Config.TemWEB Then
                'Carrega a grid
                Call CarregamentoGridEnderecos()
                If gridViewEnderecos.RowCount <> 0 Then
                    gridViewEnderecos.FocusedRowHandle = Row
                    Call SelecionaRegistro()
                Else
                    LimpaCampos()
                End If
            Else
                'Limpa os campos
                LimpaCampos()
                gridControlEnderecos.DataSource = Nothing
            End If

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Toggles the active flag of the focused address. The direction comes from the button caption
    ''' set by SelecionaRegistro. For an inactive row the caption is "Ativar Endereço", so blnStatus
    ''' becomes True; any other caption sends False. The button is blocked for a principal address.
    ''' </summary>
    Private Function BotaoAtivarDesativar() As Boolean

        Dim Msg As String
        Dim blnStatus As Boolean
        Dim idRegistro As Guid
        Dim sSQL As String

        Try
            Row = gridViewEnderecos.FocusedRowHandle

            If Row < 0 Then Exit Function

            Msg = "Deseja desativar o Endereço: " + txtEndereco.Text + "?"
            blnStatus = False

            If btnMenuAtivarDesativar.Caption = "Ativar Endereço" Then
                Msg = "Deseja ativar o Endereço: " + txtEndereco.Text + "?"
                blnStatus = True
            End If

            'Solicita confirmacao:
            If MontaMsgBox(Msg, vbYesNo, Config.paf_nome) = vbNo Then Exit Function

            idRegistro = CType(gridViewEnderecos.GetRowCellValue(gridViewEnderecos.FocusedRowHandle, ColObjectId), System.Guid)

            ' Procedure arguments in order: new status, user name, row GUID.
            sSQL = "Clientes_Endereco_AtivarDesativar " & CStr(Booleano.banco(blnStatus)) & ", " & _
                                                           Texto.banco(Config.ConfigUsuarioNome, 0, False) & ", " & _
                                                           Formata_Texto_Dados(idRegistro.ToString)


            ' The command is run through ComCLS.DeletaRegistro, in local or web mode chosen by
            ' Config.TemWEB.
            If Not ComCLS.DeletaRegistro(Config.ConexaoDados, sSQL, Config.TemWEB) Then Return False


            ' After the reload the row keeps its position, and the caption is rebuilt from the
            ' changed flag, so the next click reverses the action.
            If Not Config.TemWEB Then
                'Carrega a grid
                Call CarregamentoGridEnderecos()
                If gridViewEnderecos.RowCount <> 0 Then
                    gridViewEnderecos.FocusedRowHandle = Row
                    Call SelecionaRegistro()
                Else
                    LimpaCampos()
                End If
            Else
                gridControlEnderecos.DataSource = Nothing
                LimpaCampos()
            End If


        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reached from the Escape key and from the Fim button. Outside insert mode it closes only
    ''' after a Yes. In insert mode it only warns and keeps the form open.
    ''' </summary>
    Private Sub FechaTela()
        Try
            'Fecha o Formulario:
            If VariavelGravacao = False Then
                Application.DoEvents()
                If MontaMsgBox("Deseja encerrar a tela?", vbYesNo, Config.paf_nome) = vbYes Then
                    ' se sim, fecha o form
                    Close()
                End If
            Else
                'Antes de sair, verifica se não está inserindo um novo registro
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", vbAbortRetryIgnore, Config.paf_nome)
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the focused handle in Row, so later reloads return to it, and then fills the fields.
    ''' A negative handle is ignored.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()

        Try

            Row = gridViewEnderecos.FocusedRowHandle
            If Row < 0 Then Exit Sub
            Call SelecionaRegistro()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Works only outside insert mode. Enter loads the row and moves focus to the first field for
    ''' editing. Arrow and page keys reload the fields after the move, repeating the work of the
    ''' focus-change handler.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridViewEnderecos.KeyUp

        Try

            If VariavelGravacao = False Then
                If e.KeyCode = Keys.Enter Then
                    Call SelecionaLinhaGrid()
                    txtIdentificacao.Focus()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    Call SelecionaLinhaGrid()
                    e.Handled = False
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Expands every group after the user groups the grid, so data rows stay visible without extra
    ''' clicks.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridViewEnderecos.EndGrouping
        Try
            'Expande todos os itens da grid
            gridViewEnderecos.ExpandAllGroups()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Escape goes through FechaTela, so it asks for confirmation or refuses to close during insert
    ''' mode.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Paint runs many times. The flag limits the focus call to the first paint after opening.
    ''' </summary>
    Private Sub FRM_Cadastro_CST_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If AberturaTela = True Then
                txtIdentificacao.Focus()
            End If
            AberturaTela = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' BotaoInserir handles both starting a new address and saving it, according to insert mode.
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
    Private Sub btnMenuAtivarDesativar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAtivarDesativar.ItemClick
        Try
            BotaoAtivarDesativar()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reloads the city list for the chosen state. City IBGE codes begin with the two digits of
    ''' their state code; for example, state code 12 lists only cities whose code text starts with
    ''' "12". The guard skips a missing value and the moment when SelectedValue still holds the
    ''' bound row object instead of the code.
    ''' </summary>
    Private Sub cboUF_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUF.SelectedIndexChanged

        Try

            If cboUF.SelectedValue IsNot Nothing AndAlso cboUF.SelectedValue.ToString <> "System.Data.DataRowView" AndAlso cboUF.SelectedValue >= 0 Then
                Dim strSql As String = "SELECT [Codigo IBGE] as 'Codigo', UPPER([Municipio]) as 'Cidade' FROM [IBGE Municipio] where left(cast([Codigo IBGE] as nvarchar),2) = '" & cboUF.SelectedValue & "' order by [Municipio] asc"
                PreencheComboBox(cboCidade, strSql, "Cidade", "Codigo")
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Outside insert mode a row change loads that row into the fields. In insert mode a user move
    ''' is reverted to the previous handle and a warning is shown. IgnoraTrocaLinha is raised around
    ''' the revert, so the event it triggers passes through both branches without action.
    ''' </summary>
    Private Sub gridViewEnderecos_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gridViewEnderecos.FocusedRowChanged
        If VariavelGravacao = False Then
            Call SelecionaLinhaGrid()
        ElseIf Not IgnoraTrocaLinha AndAlso e.PrevFocusedRowHandle <> e.FocusedRowHandle Then
            'Antes de trocar de linha, verifica se não esta inserindo um novo registro
            IgnoraTrocaLinha = True
            Try
                gridViewEnderecos.FocusedRowHandle = e.PrevFocusedRowHandle
            Finally
                IgnoraTrocaLinha = False
            End Try
            MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de selecionar outro registro!", 2, Config.paf_nome)
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus along the address sequence: state, then city, then CEP.
    ''' </summary>
    Private Sub cboUF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboUF.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboCidade.Focus()
        End If
    End Sub
    Private Sub cboCidade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCidade.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCEP.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the last field acts as the save key. In insert mode it saves the new address
    ''' through the main button; otherwise it saves the edited one through Gravar. The enabled check
    ''' stops it for a principal address, whose fields are locked.
    ''' </summary>
    Private Sub cboRegiao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboRegiao.KeyDown

        If cboRegiao.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            If VariavelGravacao = True Then
                Call btnMenuNovo_ItemClick(sender, Nothing)
            Else
                Call btnMenuGravar_ItemClick(sender, Nothing)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Draws the text of inactive addresses in dark gray. Negative handles are skipped because they
    ''' are not data rows with an active flag to read.
    ''' </summary>
    Private Sub gridViewEnderecos_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gridViewEnderecos.RowCellStyle
        If e.RowHandle >= 0 Then
            Dim ponto As Boolean = CType(gridViewEnderecos.GetRowCellValue(e.RowHandle, ColAtivo), Boolean)
            If Not ponto Then
                e.Appearance.ForeColor = Color.DarkGray
            End If
        End If
    End Sub

#End Region


End Class
