' Code-behind for a Windows Forms screen that lists financial accounts of the current store in a
' DevExpress grid and edits one account in the detail fields beside it. On load, PageLoad fills
' the grid through ModoCarregamentoGrade, shows the selected row through SelecionaRegistro, or
' opens insert mode through IniciaGravacao when the grid is empty. IniciaGravacao and
' FinalizaGravacao switch between insert mode and browse mode through the shared flag
' VariavelGravacao and the toolbar state. InserirRegistro and UpdateRegistro build positional
' stored-procedure calls from the field values. When Configuracoes.Config.TemWEB is set, the grid
' is not loaded or is cleared.
Imports System.Windows.Forms
Imports TalraRel.FuncoesDados
Imports DevExpress.XtraGrid.Views.Base
Imports ClassesMisterChefNet
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Xml.Serialization
Imports DevExpress.Data
Imports System.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.Printing.Core
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports DevExpress.XtraBars.Ribbon
Imports RenroNex

Partial Public Class FRM_Cadastro_Contas_Financeiras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs on Form.Load, and the form closes itself whenever PageLoad reports False. Any exception
    ''' raised here is swallowed.
    ''' </summary>
    Private Sub FRM_Cadastro_Fornecedor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If PageLoad() = False Then
                Me.Close()
            End If

        Catch EX As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns False only if grid loading fails or an exception occurs, and the Load handler then
    ''' closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro Contas Financeiras"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"
            ' Clears the fields before anything else, so a form that opens with no record shows
            ' blank values and a 0.00 limit.
            Call LimpaCampos()

            VariavelGravacao = False
            cBoxPesquisa.SelectedIndex = 5

            ' In web mode the grid is never filled, and btRestaurar keeps its designer visibility.
            If Configuracoes.Config.TemWEB = True Then

                Return True
            End If
            btRestaurar.Visible = True

            If ModoCarregamentoGrade() = False Then
                Return False
            End If

            ' Row is a form-level field. ModoCarregamentoGrade uses it to refocus the grid before
            ' this line assigns it, so on first load it still holds its earlier value.
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows()(0)
                ' The account id is read from the grid's display text and then passed through
                ' Formata_Numerico_Dados inside SelecionaRegistro.
                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "IdContaFinanceira"), False)
            End If

            ' An empty grid drops straight into insert mode. Load is True, so a user without
            ' insert rights gets no "Acesso negado" message here.
            If GridView2.DataRowCount = 0 Then
                IniciaGravacao(True)
            End If


            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Fills GridControl2 from the store's list procedure, unless the quick-search box has text. In
    ''' that case it only calls FiltraGrade and reports success.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        ModoCarregamentoGrade = False

        Try

            If txtBuscaRapida.Text <> "" Then

                Call FiltraGrade()

                Return True
            End If

            ' The result is set to True once the load succeeds, so the early Exit Function for an
            ' empty grid still returns True.
            If CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl2, "Execute Contas_Financeiras_Carrega_Grade " & Formata_Numerico_Dados(ConfigLoja), Configuracoes.Config.TemWEB) = False Then
                Return False
            Else
                ModoCarregamentoGrade = True
            End If

            ' With no rows, focus goes to the quick-search box, and the later refocus on Row is
            ' skipped.
            If GridView2.RowCount = 0 Then

                txtBuscaRapida.Focus()
                Exit Function

            End If

            'CONFIGURA FORMULÁRIO
            GridControl2.Visible = True
            GridControl2.Focus()


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        ' Refocusing the previous Row sits in its own Try, so a handle that is no longer valid
        ' after a reload is ignored and does not reach the error reporting above.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception

        End Try


    End Function

    ''' <summary>
    ''' Resets every detail control to its empty state. It is called before a record is loaded and
    ''' when insert mode starts, so no values from a previous record remain.
    ''' </summary>
    Private Sub LimpaCampos()

        Try

            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtCodigoConta.Text = ""
            txtNomeConta.Text = ""
            txtContaCorrente.Text = ""
            txtCodAgencia.Text = ""
            txtNomeAgencia.Text = ""
            ' The limit is reset to the formatted value 0.00 rather than left empty.
            txtLimite.Text = FormatNumber(0, 2)
            chkContaCaixa.Checked = False
            ckbHabilitado.Checked = False

            txtCodigoConvenio.Text = String.Empty
            txtDigitoConvenio.Text = String.Empty
            txtDigitoVerificadorAgencia.Text = String.Empty
            txtDigitoVerificadorContaCorrente.Text = String.Empty
            txtNomeFavorecido.Text = String.Empty
            txtCpfCnpj.Text = String.Empty
            txtCodigoBanco.Text = String.Empty
            txtNomeBanco.Text = String.Empty

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Toolbar state for insert mode. The "Novo" button's caption changes to "Gravar Nova Ficha"
    ''' and it becomes the save action for the new record. Cancel gets F4, and Save and Delete are
    ''' disabled and lose their shortcuts.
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
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Toolbar state for browse mode, the reverse of DesabilitaBotoesToolBar. Cancel is off, Save
    ''' uses F5, and Delete uses F6.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()

        Try

            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ShortCut = Shortcut.None
            btnMenuGravar.Enabled = True
            btnMenuGravar.ShortCut = Shortcut.F5
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ShortCut = Shortcut.F6

        Catch ex As Exception


            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Starts a new record only when the Inserir permission flag is set. Load is True when called
    ''' during form load, and then a denial is silent.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        Try

            If Inserir = False Then
                If Load = False Then
                    MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)

                End If
                Exit Sub
            End If
            'SETA VARIÁVEL DE CONTROLE DE GRAVAÇÃO
            VariavelGravacao = True

            'DESABILITA BOTOES
            DesabilitaBotoesToolBar()

            'LIMPA CAMPOS FORMPRINCIPAL
            LimpaCampos()

            ' The account code can be typed only while inserting. FinalizaGravacao sets it back to
            ' read-only.
            txtCodigoConta.ReadOnly = False


            txtCodigoConta.Focus()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Leaves insert mode, shows the record selected by GUID with Maximo True, and then reloads the
    ''' grid. The grid row whose code matches the one now shown gets the focus.
    ''' </summary>
    Private Sub FinalizaGravacao()

        Try

            'SETA VARIÁVEL DE CONTROLE DE GRAVAÇÃO
            VariavelGravacao = False

            'HABILITA BOTOES
            HabilitaBotoesToolBar()

            txtCodigoConta.ReadOnly = True


            'SELECIONA ÚLTIMO REGISTRO INSERIDO(MAIOR ID)

            SelecionaRegistro(GUID, True)

            ' In web mode the grid's data source is removed, and no reload or row search happens.
            If Configuracoes.Config.TemWEB = True Then
                GridControl2.DataSource = Nothing
                Return
            End If

            If ModoCarregamentoGrade() = False Then
                Exit Sub
            End If
            If GridView2.RowCount <> 0 Then

                For i As Integer = 0 To GridView2.RowCount - 1
                    ' Rows are matched by the display text of the "Código Conta" column against
                    ' txtCodigoConta.Text. The first match gets the focus.
                    If GridView2.GetRowCellDisplayText(i, "Código Conta") = txtCodigoConta.Text Then

                        GridView2.FocusedRowHandle = i

                        Exit For
                    End If
                Next

            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Returns True only after the code passes the duplicate check and the insert call succeeds. It
    ''' returns False on a duplicate, a failed write, or an exception.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        ' The agency check digit is sent only when its editor is enabled. Otherwise an empty
        ' string is stored.
        Dim digitoVerificadorAgencia As String = IIf(txtDigitoVerificadorAgencia.Enabled, txtDigitoVerificadorAgencia.Text, "")
        ' Removes CPF/CNPJ mask characters before saving. For example, "12.345.678/0001-95"
        ' becomes "12345678000195". SelecionaRegistro puts the mask back when loading.
        Dim cnpjCpf As String = txtCpfCnpj.Text.Replace(".", "").Replace("-", "").Replace("/", "").Replace(",", "")

        Try
            Dim Sql As String = ""

            ' Arguments are positional, so their order must match the parameter list of
            ' Contas_Financeiras_Inserir_Registro. This order differs from the update procedure,
            ' which takes the code first.
            Sql = Sql & "Execute Contas_Financeiras_Inserir_Registro "
            Sql = Sql & Formata_Texto_Dados(txtNomeConta.Text)
            Sql = Sql & "," & Formata_Texto_Dados(Configuracoes.Config.ConfigUsuarioNome)
            Sql = Sql & "," & (Formata_DataHora_Dados_ST(Now, "-"))
            Sql = Sql & "," & Formata_Numerico_Dados(ConfigLoja)
            Sql = Sql & "," & Formata_Numerico_Dados(txtLimite.Text)
            Sql = Sql & "," & Formata_Texto_Dados(txtNomeAgencia.Text)
            Sql = Sql & "," & Formata_Texto_Dados(txtCodAgencia.Text)
            Sql = Sql & "," & Formata_Texto_Dados(txtContaCorrente.Text)
            Sql = Sql & "," & Formata_Booelano_Dados(chkContaCaixa.Checked)
            Sql = Sql & "," & Formata_Texto_Dados(txtCodigoConta.Text)
            Sql = Sql & "," & Formata_Booelano_Dados(ckbHabilitado.Checked)
            Sql = Sql & "," & Formata_Texto_Dados(txtCodigoConvenio.Text)
            Sql = Sql & "," & Formata_Texto_Dados(txtDigitoConvenio.Text)
            Sql = Sql & "," & Formata_Texto_Dados(digitoVerificadorAgencia)
            Sql = Sql & "," & Formata_Texto_Dados(txtDigitoVerificadorContaCorrente.Text)
            Sql = Sql & "," & Formata_Texto_Dados(txtNomeFavorecido.Text)
            Sql = Sql & "," & Formata_Texto_Dados(cnpjCpf)
            Sql = Sql & "," & Formata_Texto_Dados(txtCodigoBanco.Text)

            ' The duplicate-code check runs before the write. If the code already exists for this
            ' store, the code box is handled by LimpaeFoco and the function returns False.
            If ComCLS.VerificaCodigoRepetido(Configuracoes.Config.ConexaoDados, "Código Conta", "Execute Contas_Financeiras_Verifica_Codigo_Existente " & Formata_Numerico_Dados(txtCodigoConta.Text) & "," & Formata_Numerico_Dados(ConfigLoja)) = True Then
                LimpaeFoco(txtCodigoConta, False)
                Exit Function
            End If

            If InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, Sql, Configuracoes.Config.TemWEB) = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Saves the edited fields over the account identified by the code and store, which are the
    ''' first two arguments. It applies the same check-digit and CPF/CNPJ rules as InserirRegistro
    ''' but has no duplicate check.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Dim digitoVerificadorAgencia As String = IIf(txtDigitoVerificadorAgencia.Enabled, txtDigitoVerificadorAgencia.Text, "")
        Dim cnpjCpf As String = txtCpfCnpj.Text.Replace(".", "").Replace("-", "").Replace("/", "").Replace(",", "")

        Try
            Dim Sql As String = ""

            Sql = Sql & "Execute Contas_Financeiras_Update_Registro "
            Sql = Sql & Formata_Texto_Dados(txtCodigoConta.Text)
            Sql = Sql & "," & Formata_Numerico_Dados(ConfigLoja)
            Sql = Sql & "," & Formata_Texto_Dados(txtNomeConta.Text)
            Sql = Sql & "," & Formata_Texto_Dados(Configuracoes.Config.ConfigUsuarioNome)
            Sql = Sql & "," & (Formata_DataHora_Dados_ST(Now, "-"))
            Sql = Sql & "," & Formata_Numerico_Dados(txtLimite.Text)
            Sql = Sql & "," & Formata_Texto_Dados(txtNomeAgencia.Text)
            Sql = Sql & "," & Formata_Texto_Dados(txtCodAgencia.Text)
            Sql = Sql & "," & Formata_Texto_Dados(txtContaCorrente.Text)
            Sql = Sql & "," & Formata_Booelano_Dados(chkContaCaixa.Checked)
            Sql = Sql & "," & Formata_Booelano_Dados(ckbHabilitado.Checked)
            Sql = Sql & "," & Formata_Texto_Dados(txtCodigoConvenio.Text)
            Sql = Sql & "," & Formata_Texto_Dados(txtDigitoConvenio.Text)
            Sql = Sql & "," & Formata_Texto_Dados(digitoVerificadorAgencia)
            Sql = Sql & "," & Formata_Texto_Dados(txtDigitoVerificadorContaCorrente.Text)
            Sql = Sql & "," & Formata_Texto_Dados(txtNomeFavorecido.Text)
            Sql = Sql & "," & Formata_Texto_Dados(cnpjCpf)
            Sql = Sql & "," & Formata_Texto_Dados(txtCodigoBanco.Text)

            ' The write goes through ConexaoFuncoesDados, while the insert uses
            ' Configuracoes.Config.ConexaoDados.
            If InserirAtualizaRegistro(ConexaoFuncoesDados, Sql, Configuracoes.Config.TemWEB) = False Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Clears the fields and loads one account into them. Codigo and Maximo are forwarded to
    ''' Contas_Financeiras_Seleciona_Registro, which is passed Maximo True after an insert. A null
    ''' column leaves its control in the cleared state.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal Maximo As Boolean) As Boolean

        Dim objDs As DataSet

        SelecionaRegistro = False

        ' The wait cursor is restored in Finally whether the query succeeds or throws.
        Cursor.Current = Cursors.WaitCursor

        Try

            'CONFIGURA FORMULÁRIO
            LimpaCampos()


            Dim Sql As String = "Execute Contas_Financeiras_Seleciona_Registro " & Formata_Numerico_Dados(Codigo) & "," & Formata_Numerico_Dados(ConfigLoja) & "," & Formata_Booelano_Dados(Maximo)
            objDs = ComCLS.RetornaDataSet(ConexaoFuncoesDados, Sql, Configuracoes.Config.TemWEB, True)

            Dim cnpjCpf As String

            ' Every pass of the loop reads Rows(0), so the controls show the first returned row.
            ' An empty result leaves all fields cleared and still returns True.
            For i As Integer = 0 To objDs.Tables(0).Rows.Count - 1

                If IsDBNull(objDs.Tables(0).Rows(0).Item("Operador")) = False Then

                    txtOperador.Text = Convert.ToString(objDs.Tables(0).Rows(0).Item("Operador"))

                End If

                If IsDBNull(objDs.Tables(0).Rows(0).Item("Data Atualização")) = False Then

                    ' A stored date equal to "01/01/1900" is shown as blank instead of as a date.
                    If objDs.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        ' Takes at most the first 11 characters of the short date string, then
                        ' trims it.
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(objDs.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If

                End If

                If IsDBNull(objDs.Tables(0).Rows(0).Item("Código Conta")) = False Then

                    txtCodigoConta.Text = Convert.ToString(objDs.Tables(0).Rows(0).Item("Código Conta"))

                End If

                If IsDBNull(objDs.Tables(0).Rows(0).Item("Nome Conta")) = False Then

                    txtNomeConta.Text = Convert.ToString(objDs.Tables(0).Rows(0).Item("Nome Conta"))

                End If

                If IsDBNull(objDs.Tables(0).Rows(0).Item("Conta Corrente")) = False Then

                    txtContaCorrente.Text = Convert.ToString(objDs.Tables(0).Rows(0).Item("Conta Corrente"))

                End If

                If IsDBNull(objDs.Tables(0).Rows(0).Item("Agencia")) = False Then

                    txtCodAgencia.Text = Convert.ToString(objDs.Tables(0).Rows(0).Item("Agencia"))

                End If

                If IsDBNull(objDs.Tables(0).Rows(0).Item("Nome Agencia")) = False Then

                    txtNomeAgencia.Text = Convert.ToString(objDs.Tables(0).Rows(0).Item("Nome Agencia"))

                End If

                If IsDBNull(objDs.Tables(0).Rows(0).Item("Limite")) = False Then

                    txtLimite.Text = FormatNumber(Convert.ToString(objDs.Tables(0).Rows(0).Item("Limite")), 2)

                End If

                If IsDBNull(objDs.Tables(0).Rows(0).Item("Conta Caixa")) = False Then

                    ' Conta Caixa and DebitoAutomatico are read as strings and turned into check
                    ' states by CBoolMister.
                    chkContaCaixa.Checked = CBoolMister(Convert.ToString(objDs.Tables(0).Rows(0).Item("Conta Caixa")))

                End If

                If IsDBNull(objDs.Tables(0).Rows(0).Item("DebitoAutomatico")) = False Then
                    ckbHabilitado.Checked = CBoolMister(Convert.ToString(objDs.Tables(0).Rows(0).Item("DebitoAutomatico")))
                End If

                If IsDBNull(objDs.Tables(0).Rows(0).Item("CodigoConvenio")) = False Then
                    txtCodigoConvenio.Text = Convert.ToString(objDs.Tables(0).Rows(0).Item("CodigoConvenio"))
                End If

                If IsDBNull(objDs.Tables(0).Rows(0).Item("DigitoConvenio")) = False Then
                    txtDigitoConvenio.Text = Convert.ToString(objDs.Tables(0).Rows(0).Item("DigitoConvenio"))
                End If


                If IsDBNull(objDs.Tables(0).Rows(0).Item("NomeFavorecido")) = False Then
                    txtNomeFavorecido.Text = Convert.ToString(objDs.Tables(0).Rows(0).Item("NomeFavorecido"))
                End If


                If IsDBNull(objDs.Tables(0).Rows(0).Item("DigitoVerificadorAgencia")) = False Then
                    txtDigitoVerificadorAgencia.Text = Convert.ToString(objDs.Tables(0).Rows(0).Item("DigitoVerificadorAgencia"))
                End If


                If IsDBNull(objDs.Tables(0).Rows(0).Item("DigitoVerificadorContaCorrente")) = False Then
                    txtDigitoVerificadorContaCorrente.Text = Convert.ToString(objDs.Tables(0).Rows(0).Item("DigitoVerificadorContaCorrente"))
                End If

                If IsDBNull(objDs.Tables(0).Rows(0).Item("CpfCnpj")) = False Then

                    ' The stored CPF/CNPJ is stripped of mask characters first, so the digit count
                    ' alone chooses the mask.
                    cnpjCpf = objDs.Tables(0).Rows(0).Item("CpfCnpj").ToString().Replace(".", "").Replace("-", "").Replace("/", "").Replace(",", "")

                    If cnpjCpf.Length <> 0 Then

                        ' Up to 11 digits use the CPF mask, and more use the CNPJ mask. Going
                        ' through Decimal drops leading zeros, but the zero-padding mask restores
                        ' them. For example, "01234567890" becomes 1234567890 and is shown as
                        ' "012.345.678-90", and "12345678000195" is shown as "12.345.678/0001-95".
                        If cnpjCpf.Length <= 11 Then
                            txtCpfCnpj.Text = Convert.ToDecimal(cnpjCpf).ToString("000\.000\.000\-00")
                        Else
                            txtCpfCnpj.Text = Convert.ToDecimal(cnpjCpf).ToString("00\.000\.000\/0000\-00")
                        End If

                    End If

                End If


                If IsDBNull(objDs.Tables(0).Rows(0).Item("CodigoBanco")) = False Then
                    txtCodigoBanco.Text = Convert.ToString(objDs.Tables(0).Rows(0).Item("CodigoBanco"))
                End If


                ' The bank name comes from the Descricao column returned with the account.
                If IsDBNull(objDs.Tables(0).Rows(0).Item("Descricao")) = False Then
                    txtNomeBanco.Text = Convert.ToString(objDs.Tables(0).Rows(0).Item("Descricao"))
                End If

            Next

            Return True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        Finally

            Cursor.Current = Cursors.Default

        End Try

    End Function

End Class
