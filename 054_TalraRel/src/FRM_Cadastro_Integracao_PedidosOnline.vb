' Maintains the online-order integration records of the current store (ConfigLoja). A grid lists
' them, the edit fields show the selected one, and toolbar buttons insert, update or delete it by
' building "Execute IntegracaoPedidosOnline_..." command strings and passing them to the shared
' data helpers. Event handlers call the Botao* routines, which validate with
' VerificaCamposObrigatorio, write with InserirRegistro or UpdateRegistro, then refresh the grid
' and reload a record through SelecionaRegistro. The VariavelGravacao flag marks insert mode and
' blocks navigation, grid selection and closing while it is set, and Row holds the grid row handle
' shared by navigation, cancel and delete. When Config.TemWEB is set, the grid starts empty and is
' emptied after each change, and the quick filter is what fills it.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports System.Math
Imports System.Reflection
Imports System.Resources
Imports RenroNex
Imports RenroNex.Extensions

''' <summary>
''' Form that edits one integration at a time. Every database call builds a positional command
''' string whose argument order must match what the named command expects.
''' </summary>
Public Class FRM_Cadastro_Integracao_PedidosOnline
    ''' <summary>
    ''' True until the first Paint event has run, so the initial focus choice in the Paint handler
    ''' happens only once.
    ''' </summary>
    Private AberturaTela As Boolean = True

    ''' <summary>
    ''' Startup entry point. If PageLoad reports failure the form closes itself before it is shown,
    ''' and any exception from PageLoad is swallowed here, leaving the form open.
    ''' </summary>
    Private Sub FRM_Cadastro_Integracao_PedidosOnline_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Registers the custom skin assembly with the DevExpress skin manager so its skins can be
        ' applied to this form's controls.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch EX As Exception
        End Try
    End Sub

#Region "[ Desenho e Configuração de Cores da Tela ]"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region "[ Configuração da Pagina ]"
    ''' <summary>
    ''' Prepares the screen: resets the error context and the fields, leaves insert mode, and in
    ''' local mode loads the grid and shows its selected row. Returns False only when the grid load
    ''' fails; an exception is reported and also leaves the result False, which makes the Load
    ''' handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Tickets"
            ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Principal"

            LimpaCampos()
            VariavelGravacao = False

            ' Choosing index 1 raises cBoxPesquisa_SelectedIndexChanged, which switches the search
            ' box to free text with up to 50 characters.
            cBoxPesquisa.SelectedIndex = 1
            cboTipoComissao.SelectedIndex = 0

            ' In web mode the grid is not loaded on open and the restore button keeps its designer
            ' visibility; the user fills the grid through the quick filter.
            If Not ClassesDraveDex.Configuracoes.Config.TemWEB Then
                btRestaurar.Visible = True
                If Not ModoCarregamentoGrade() Then
                    Return False
                End If

                ' Shows the record of the grid's first selected row so the edit fields are not
                ' blank after loading.
                If GridView2.RowCount <> 0 Then
                    Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro((GridView2.GetRowCellDisplayText(Row, colCodigoIntegracao)), False)
                End If

                ' With an empty list the screen goes straight into insert mode. Load=True
                ' suppresses the "Acesso negado!" message when the user lacks insert permission;
                ' in that case the form just stays in browse mode.
                If GridView2.DataRowCount = 0 Then
                    IniciaGravacao(True)
                End If

            End If
            PageLoad = True
        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Function
#End Region

#Region "[ Carregando Dados Nos Grid ]"
    ''' <summary>
    ''' Reloads the grid and returns True when the grid could be filled. If the quick-search box
    ''' holds text, the filtered query runs instead and True is returned whatever the filter's
    ''' outcome, so a refresh keeps the user's current filter.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        ModoCarregamentoGrade = False

        Try
            ' FiltraGrade shows its own messages, so its result isn't checked here.
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade() : Return True
            End If

            ' Loads every integration of the store. A failure from the loader returns False, and
            ' PageLoad and BotaoExcluir pass that on.
            If Not CarregaGridTotalLocal(ClassesDraveDex.Configuracoes.Config.ConexaoDados, Me.GridControl2, "Execute IntegracaoPedidosOnline_Carrega_Grade " + Formata_Numerico_Dados(ConfigLoja), ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                ModoCarregamentoGrade = False
                Exit Function
            End If

            ' Success is set before the row-count check, so an empty list still counts as a
            ' successful load.
            ModoCarregamentoGrade = True

            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            Me.GridControl2.Visible = True
            Me.GridControl2.Focus()

        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try

        ' Restores focus to the last remembered row handle. Out-of-range handles and other errors
        ' are ignored, so a shorter list after a reload doesn't raise an error.
        Try
            GridView2.FocusedRowHandle = Row
        Catch EX As Exception

        End Try
    End Function

    ''' <summary>
    ''' Puts the toolbar in insert mode: the "new" button now saves (its caption changes), Cancel is
    ''' enabled on F4, and Save and Delete are disabled along with their shortcuts.
    ''' HabilitaBotoesToolBar undoes exactly these settings, so the two must be kept in step.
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
        Catch EX As Exception

        End Try
    End Function

    ''' <summary>
    ''' Returns the toolbar to browse mode: Save on F5, Delete on F6, Cancel disabled.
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
        Catch EX As Exception

        End Try
    End Function

#End Region

#Region "[ Rotinas de Inserção,Cancela,Grava e Exlcusão de um Novo Registro ]"

    ''' <summary>
    ''' Enters insert mode when the user has insert permission. Load is True only on the automatic
    ''' call from PageLoad, where a refused permission stays silent.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            ' Without permission the method leaves before VariavelGravacao is set, so the form
            ' remains in browse mode.
            If Inserir = False Then
                If Load = False Then
                    MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                End If
                Exit Sub
            End If

            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            LimpaCampos()
            txtCodigo.Focus()

        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode after a successful insert. It reloads the saved record by the code still
    ''' in txtCodigo, and in local mode refreshes the grid and moves the focus to the row with that
    ''' code.
    ''' </summary>
    Private Sub FinalizaGravacao()
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            ' Must run before the grid reload because txtCodigo.Text is read again by the row scan
            ' below. SelecionaRegistro disables txtCodigo once the record is found, which marks
            ' the form as editing an existing record.
            SelecionaRegistro(txtCodigo.Text, True)
            If ClassesDraveDex.Configuracoes.Config.TemWEB Then
                GridControl2.DataSource = Nothing
            Else
                ' When the reload fails, the method stops with the saved record still shown.
                If Not ModoCarregamentoGrade() Then Exit Sub

                If GridView2.RowCount <> 0 Then
                    ' Linear scan comparing display text with the saved code. For example, after
                    ' saving code 7 with rows showing 3, 7 and 9, the focus moves to row handle 1.
                    ' If no row matches, the focus stays where the reload left it.
                    For i As Integer = 0 To GridView2.RowCount - 1
                        If (GridView2.GetRowCellDisplayText(i, colCodigoIntegracao)) = txtCodigo.Text Then
                            GridView2.FocusedRowHandle = i
                            Exit For
                        End If
                    Next
                End If
                ' Reloads the fields from the focused row, so the edit area always matches the
                ' grid's selection.
                Call SelecionaLinhaGrid()
            End If
        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the insert command from the edit fields and runs it. Returns True only when the
    ''' helper reports success; an exception is shown and logged, and False is returned.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        Try
            Dim dset1 As String
            dset1 = "Execute IntegracaoPedidosOnline_Inserir_Registro "

            ' Argument order: code, name, payable flag, commission type, commission, closing day,
            ' due day, user name, store, plan 1, plan 2. UpdateRegistro uses the same order.
            dset1 = dset1 + Formata_Numerico_Dados(txtCodigo.Text.Trim)
            dset1 = dset1 + "," + Formata_Texto_Dados(txtNomeIntegracao.Text.Trim)
            dset1 = dset1 + "," & Formata_Booelano_Dados(chkGerarContasAPagar.Checked)
            ' With the payable flag off, the four commission arguments are sent as literal nulls,
            ' so nothing typed in the disabled fields is stored. For example, an unchecked box
            ' yields "...,0-or-1 flag,null,null,null,null,user,...".
            If chkGerarContasAPagar.Checked Then
                dset1 = dset1 + "," + Formata_Texto_Dados(cboTipoComissao.Text)
                dset1 = dset1 + "," + Formata_Numerico_Nulo_Dados(txtComissao.Text)
                dset1 = dset1 + "," + Formata_Numerico_Nulo_Dados(cboDiaMesFechamentoFatura.Text)
                dset1 = dset1 + "," + Formata_Numerico_Nulo_Dados(cboDiaMesVencimento.Text)
            Else
                ' These four nulls hold the positions of commission type, commission, closing day
                ' and due day, so the arguments after them stay in place.
                dset1 = dset1 + "," + "null"
                dset1 = dset1 + "," + "null"
                dset1 = dset1 + "," + "null"
                dset1 = dset1 + "," + "null"
            End If
            ' The operator name is taken from the logged-in user's configuration, not from the
            ' txtOperador field.
            dset1 = dset1 + "," + Formata_Texto_Dados(ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome)
            dset1 = dset1 + "," + Formata_Numerico_Dados(ConfigLoja)
            dset1 = dset1 + "," + Formata_Texto_Dados(txtPlano1.Text)
            dset1 = dset1 + "," + Formata_Texto_Dados(txtPlano2.Text)

            ' Insert and update share this helper, which receives the connection, the command and
            ' the web-mode flag.
            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesDraveDex.Configuracoes.Config.ConexaoDados, dset1, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                Return False
            End If

            Return True

        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same argument list as InserirRegistro but with the update command. The record is identified
    ''' by the code and store arguments.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Try
            Dim dset1 As String
            dset1 = "Execute IntegracaoPedidosOnline_Update_Registro "

            dset1 = dset1 + Formata_Numerico_Dados(txtCodigo.Text.Trim)
            dset1 = dset1 + "," + Formata_Texto_Dados(txtNomeIntegracao.Text.Trim)
            dset1 = dset1 + "," & Formata_Booelano_Dados(chkGerarContasAPagar.Checked)
            If chkGerarContasAPagar.Checked Then
                dset1 = dset1 + "," + Formata_Texto_Dados(cboTipoComissao.Text)
                dset1 = dset1 + "," + Formata_Numerico_Nulo_Dados(txtComissao.Text)
                dset1 = dset1 + "," + Formata_Numerico_Nulo_Dados(cboDiaMesFechamentoFatura.Text)
                dset1 = dset1 + "," + Formata_Numerico_Nulo_Dados(cboDiaMesVencimento.Text)
            Else
                dset1 = dset1 + "," + "null"
                dset1 = dset1 + "," + "null"
                dset1 = dset1 + "," + "null"
                dset1 = dset1 + "," + "null"
            End If
            dset1 = dset1 + "," + Formata_Texto_Dados(ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome)
            dset1 = dset1 + "," + Formata_Numerico_Dados(ConfigLoja)
            dset1 = dset1 + "," + Formata_Texto_Dados(txtPlano1.Text)
            dset1 = dset1 + "," + Formata_Texto_Dados(txtPlano2.Text)

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesDraveDex.Configuracoes.Config.ConexaoDados, dset1, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                Return False
            End If

            Return True

        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Function

#End Region

#Region "[ Seleção de Dados ]"
    ''' <summary>
    ''' Clears the fields, then fills them from the record whose code and store match. Returns True
    ''' even when no row comes back, which leaves the fields cleared and txtCodigo enabled. The wait
    ''' cursor is always reset in the Finally block.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False

        Try
            Dim dset1 As DataSet
            Dim J As Integer
            Dim Consulta As String

            Try
                ' Clearing first means that a lookup with no result shows an empty form instead of
                ' the previous record's values.
                LimpaCampos()

                Consulta = "Execute IntegracaoPedidosOnline_Seleciona_Registro "
                Consulta = Consulta + Formata_Numerico_Dados(Codigo)
                Consulta = Consulta + "," + Formata_Numerico_Dados(ConfigLoja)

                dset1 = FuncoesDados.ComCLS.RetornaDataSet(ClassesDraveDex.Configuracoes.Config.ConexaoDados, Consulta, ClassesDraveDex.Configuracoes.Config.TemWEB, True)

                ' The body runs only when at least one row is returned, and each field is read
                ' from the first row. A NULL column leaves the cleared default from LimpaCampos in
                ' place.
                For J = 0 To dset1.Tables(0).Rows.Count - 1
                    ' Disabling the code field marks the form as editing an existing record.
                    ' VerificaCamposObrigatorio skips its duplicate-code check for such records,
                    ' and LimpaCampos enables the field again.
                    txtCodigo.Enabled = False
                    If Not IsDBNull((dset1.Tables(0).Rows(0).Item("Operador"))) Then txtOperador.Text = Convert.ToString((dset1.Tables(0).Rows(0).Item("Operador")))
                    If Not IsDBNull((dset1.Tables(0).Rows(0).Item("DataAtualizacao"))) Then
                        ' The date 01/01/1900 is shown as an empty date instead of being
                        ' displayed.
                        If dset1.Tables(0).Rows(0).Item("DataAtualizacao") = "01/01/1900" Then
                            txtDataAtualizacao.Text = ""
                        Else
                            ' The value is converted to DateTime, formatted with the current
                            ' culture's short date pattern, and cut to at most 11 characters.
                            txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime((dset1.Tables(0).Rows(0).Item("DataAtualizacao"))).ToShortDateString(), 1, 11))
                        End If
                    End If

                    If Not IsDBNull((dset1.Tables(0).Rows(0).Item("CodigoIntegracao"))) Then txtCodigo.Text = Convert.ToString((dset1.Tables(0).Rows(0).Item("CodigoIntegracao")))
                    If Not IsDBNull((dset1.Tables(0).Rows(0).Item("NomeIntegracao"))) Then txtNomeIntegracao.Text = Convert.ToString((dset1.Tables(0).Rows(0).Item("NomeIntegracao")))
                    If Not IsDBNull((dset1.Tables(0).Rows(0).Item("GerarContasAPagar"))) Then chkGerarContasAPagar.Checked = Convert.ToBoolean((dset1.Tables(0).Rows(0).Item("GerarContasAPagar")))

                    If Not IsDBNull((dset1.Tables(0).Rows(0).Item("Plano Contas 1"))) Then txtPlano1.Text = Convert.ToString((dset1.Tables(0).Rows(0).Item("Plano Contas 1")))
                    If Not IsDBNull((dset1.Tables(0).Rows(0).Item("Plano Contas 2"))) Then txtPlano2.Text = Convert.ToString((dset1.Tables(0).Rows(0).Item("Plano Contas 2")))

                    If Not IsDBNull((dset1.Tables(0).Rows(0).Item("TipoComissao"))) Then cboTipoComissao.Text = Convert.ToString((dset1.Tables(0).Rows(0).Item("TipoComissao")))
                    ' The commission is shown with two decimal places, matching the "0,00"-style
                    ' default that LimpaCampos writes.
                    If Not IsDBNull((dset1.Tables(0).Rows(0).Item("Comissao"))) Then txtComissao.Text = FormatNumber(Convert.ToString((dset1.Tables(0).Rows(0).Item("Comissao"))), 2)
                    If Not IsDBNull((dset1.Tables(0).Rows(0).Item("DiaMesFechamentoFatura"))) Then cboDiaMesFechamentoFatura.Text = Convert.ToString((dset1.Tables(0).Rows(0).Item("DiaMesFechamentoFatura")))
                    If Not IsDBNull((dset1.Tables(0).Rows(0).Item("DiaMesVencimento"))) Then cboDiaMesVencimento.Text = Convert.ToString((dset1.Tables(0).Rows(0).Item("DiaMesVencimento")))

                Next J

                ' Reached even when no row was returned. An exception is shown and logged and
                ' leaves the result False.
                Return True
            Catch EX As Exception
                ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message)
            End Try
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Resets the edit area to the state of a new record: the code is enabled and blank, the
    ''' operator is the current user, the commission is zero and no combo item is selected.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtCodigo.Enabled = True
            txtOperador.Text = ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome
            txtDataAtualizacao.Text = ""
            txtCodigo.Text = ""
            txtNomeIntegracao.Text = ""
            ' Setting the box to True raises chkGerarContasAPagar_CheckedChanged only if it was
            ' unchecked, which enables the six payable fields again.
            chkGerarContasAPagar.Checked = True
            ' Clearing plan 1 raises txtPlano1_TextChanged, which may also clear plan 2 depending
            ' on LimpaPlano2.
            txtPlano1.Text = "" : txtPlano2.Text = ""
            cboTipoComissao.SelectedIndex = -1
            txtComissao.Text = FormatNumber(0, 2)
            cboDiaMesFechamentoFatura.SelectedIndex = -1
            cboDiaMesVencimento.SelectedIndex = -1

        Catch EX As Exception

        End Try

    End Sub
#End Region

#Region "[ Botões da Barra de Botões ]"
    ''' <summary>
    ''' Checks the fields in screen order and stops at the first failure: it shows a message,
    ''' focuses the offending control and returns False. The payable fields are checked only when
    ''' the payable box is ticked. An exception is reported and also returns False.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False

        Try

            'Verifica Se tem campos obrigatorios não preenchidos
            If String.IsNullOrWhiteSpace(txtCodigo.Text) Then
                MsgBox("Formato inválido: Código em branco!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                txtCodigo.Focus()
                Exit Function
            End If

            ' The code must be at least 1 after conversion with ToInt, so "0" is rejected here
            ' while "5" passes.
            If txtCodigo.Text.ToInt() < 1 Then
                MsgBox("Formato inválido: Código deve ser maior do que zero!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                txtCodigo.Focus()
                Exit Function
            End If

            ' Only a new record (code field still enabled) is checked against the database. An
            ' existing record has its code locked, so it would otherwise always match itself.
            If txtCodigo.Enabled = True Then
                Dim dset1 As DataSet
                Dim Consulta As String

                Consulta = "Execute IntegracaoPedidosOnline_Seleciona_Registro "
                Consulta = Consulta + Formata_Numerico_Dados(txtCodigo.Text)
                Consulta = Consulta + "," + Formata_Numerico_Dados(ConfigLoja)

                dset1 = FuncoesDados.ComCLS.RetornaDataSet(ClassesDraveDex.Configuracoes.Config.ConexaoDados, Consulta, ClassesDraveDex.Configuracoes.Config.TemWEB, True)

                ' Any returned row means this code already exists for the store, so the insert is
                ' refused.
                If dset1.Tables(0).Rows.Count > 0 Then
                    MsgBox("Já existe uma Integração de Pedidos Online com este código!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    txtCodigo.Focus()
                    Exit Function
                End If
            End If

            If String.IsNullOrWhiteSpace(txtNomeIntegracao.Text) Then
                MsgBox("Formato inválido: Nome da Integração em branco!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                txtNomeIntegracao.Focus()
                Exit Function
            End If

            ' These rules match what InserirRegistro and UpdateRegistro send. When the box is
            ' unticked, the four commission values are written as nulls and the plan fields aren't
            ' required.
            If chkGerarContasAPagar.Checked Then

                If String.IsNullOrWhiteSpace(txtPlano1.Text) Then
                    MsgBox("Formato inválido: Plano de Contas 1 em branco!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    txtPlano1.Focus()
                    Exit Function
                End If

                If String.IsNullOrWhiteSpace(txtPlano2.Text) Then
                    MsgBox("Formato inválido:Plano de Contas 2 em branco!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    txtPlano2.Focus()
                    Exit Function
                End If

                If String.IsNullOrWhiteSpace(cboTipoComissao.Text) Then
                    MsgBox("Formato inválido: Tipo Comissão em branco!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    cboTipoComissao.Focus()
                    Exit Function
                End If

                If String.IsNullOrWhiteSpace(txtComissao.Text) Then
                    MsgBox("Formato inválido: Comissão em branco!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    txtComissao.Focus()
                    Exit Function
                End If

                ' A commission of 0,00, the default that LimpaCampos writes, fails here. The user
                ' must type a positive value, such as 2,50.
                If txtComissao.Text.ToDecimal() <= 0D Then
                    MsgBox("Formato inválido: Comissão deve ser superior a zero!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    txtComissao.Focus()
                    Exit Function
                End If


                If String.IsNullOrWhiteSpace(cboDiaMesFechamentoFatura.Text) Then
                    MsgBox("Formato inválido: Dia de Fechamento da Fatura em branco!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    cboDiaMesFechamentoFatura.Focus()
                    Exit Function
                End If

                ' Both days are limited to the range 1 to 31 without regard to the month: "31"
                ' passes and "0" or "32" fail.
                If cboDiaMesFechamentoFatura.Text.ToInt() < 1 Or cboDiaMesFechamentoFatura.Text.ToInt() > 31 Then
                    MsgBox("Formato inválido: Dia de Fechamento da Fatura deve ser entre 1 e 31!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    cboDiaMesFechamentoFatura.Focus()
                    Exit Function
                End If


                If String.IsNullOrWhiteSpace(cboDiaMesVencimento.Text) Then
                    MsgBox("Formato inválido: Dia de Vencimento em branco!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    cboDiaMesVencimento.Focus()
                    Exit Function
                End If

                If cboDiaMesVencimento.Text.ToInt() < 1 Or cboDiaMesVencimento.Text.ToInt() > 31 Then
                    MsgBox("Formato inválido: Dia de Vencimento deve ser entre 1 e 31!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                    cboDiaMesVencimento.Focus()
                    Exit Function
                End If

            End If

            ' Reached only when every applicable rule passed.
            VerificaCamposObrigatorio = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True) : ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Handles the "new" button in two steps. The first click (browse mode) enters insert mode; the
    ''' next click validates, inserts, and asks whether to continue adding. Returns False on a
    ''' refused or failed step.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False

        Try
            ' In insert mode the button means "save the new record", which is why
            ' DesabilitaBotoesToolBar changes its caption.
            If VariavelGravacao = True Then

                If Not VerificaCamposObrigatorio() Then Return False

                If Not InserirRegistro() Then
                    Return False
                End If

                Application.DoEvents()
                ' "Yes" keeps insert mode on and clears the fields for the next record, with the
                ' grid refreshed in local mode or emptied in web mode. "No" goes through
                ' FinalizaGravacao, which returns to browse mode showing the saved record.
                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, ClassesDraveDex.Configuracoes.Config.paf_nome) = Windows.Forms.DialogResult.Yes Then
                    LimpaCampos()

                    If ClassesDraveDex.Configuracoes.Config.TemWEB = False Then
                        Call ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If

                    txtCodigo.Focus()
                Else
                    ' FinalizaGravacao reads txtCodigo, which still holds the just-inserted code
                    ' at this point.
                    FinalizaGravacao()
                    txtBuscaRapida.Focus()
                End If

            Else
                ' Starts insert mode. A missing permission shows the access-denied message because
                ' Load is False.
                IniciaGravacao(False)
            End If

        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Abandons insert mode without saving: the toolbar returns to browse mode and the fields show
    ''' the grid's selected row again, or stay cleared when the grid is empty.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()

            ' The selected row is remembered in Row, which navigation and deletion then use as
            ' their starting point.
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                Dim CODIGO As Object
                CODIGO = GridView2.GetRowCellDisplayText(Row, colCodigoIntegracao)
                SelecionaRegistro(CODIGO, False)
            End If

            txtBuscaRapida.Focus()
        Catch EX As Exception : ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message) : End Try
    End Sub

    ''' <summary>
    ''' Saves changes to the displayed record. It requires a code, the Gravar permission, valid
    ''' fields and a confirmation, then runs the update. The result stays False on every path, and
    ''' the toolbar handler ignores it.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        BotaoGravar = False

        Try
            ' A blank code means no record is loaded, so there is nothing to update.
            If String.IsNullOrWhiteSpace(txtCodigo.Text) Then MontaMsgBox("Selecione algum registro!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome) : Exit Function
            If Gravar = False Then MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome) : Exit Function
            If Not VerificaCamposObrigatorio() Then Return False

            ' Declining the confirmation ends the save with nothing written.
            If MontaMsgBox("Gravar esta ficha?", 4, ClassesDraveDex.Configuracoes.Config.paf_nome) = Windows.Forms.DialogResult.No Then
                Return False
            End If

            If Not UpdateRegistro() Then
                Return False
            End If

            ' Local mode reloads the grid, which then focuses the remembered Row; web mode clears
            ' both the fields and the grid.
            If Not ClassesDraveDex.Configuracoes.Config.TemWEB Then
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If

            txtBuscaRapida.Focus()

        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the displayed record after checking for a code, the Excluir permission and a
    ''' confirmation, then reselects a nearby row in local mode.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        Try
            If String.IsNullOrWhiteSpace(txtCodigo.Text) Then MontaMsgBox("Selecione algum registro!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome) : Exit Function
            If Excluir = False Then MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome) : Exit Function

            ' The confirmation shows the integration's name, so the user can see which record will
            ' be removed.
            If MontaMsgBox("Deseja excluir a Integração: " + txtNomeIntegracao.Text + "?", 5, ClassesDraveDex.Configuracoes.Config.paf_nome) = Windows.Forms.DialogResult.No Then
                Return False
            End If

            Dim Consulta As String

            ' The record is identified by its code together with the current store, the same key
            ' used by SelecionaRegistro.
            Consulta = "Execute IntegracaoPedidosOnline_Delete_Registro " + Formata_Numerico_Dados(txtCodigo.Text)
            Consulta = Consulta + "," + Formata_Numerico_Dados(ConfigLoja)
            If Not FuncoesDados.ComCLS.DeletaRegistro(ClassesDraveDex.Configuracoes.Config.ConexaoDados, Consulta, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                Return False
            End If

            ' After the grid reloads, the record at the previously selected row handle is shown,
            ' which is normally the row that followed the deleted one.
            If Not ClassesDraveDex.Configuracoes.Config.TemWEB Then
                If Not ModoCarregamentoGrade() Then
                    Return False
                End If

                If GridView2.RowCount <> 0 Then
                    Dim CODIGO As Object
                    ' Row still holds the handle of the deleted record's position.
                    CODIGO = GridView2.GetRowCellDisplayText(Row, colCodigoIntegracao)
                    ' Empty text is taken to mean that the old handle is now past the end, as
                    ' after deleting the last row. The selection then falls back to the new last
                    ' row: with 5 rows and Row = 4, deleting leaves 4 rows, and Row becomes 3.
                    If CODIGO = "" Then
                        Row = GridView2.RowCount - 1
                        CODIGO = GridView2.GetRowCellDisplayText(Row, colCodigoIntegracao)
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(CODIGO, False)
                Else
                    LimpaCampos()
                End If
            Else
                ' Web mode does not reload the list; it clears both the grid and the fields.
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If

            txtBuscaRapida.Focus()

        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Function
#End Region

#Region "[ Anterior,Próximo, Encerrar ]"
    ''' <summary>
    ''' Closes the form after confirmation, but only in browse mode. During an insert it asks the
    ''' user to finish or cancel first. Both Escape and the toolbar end button come here.
    ''' </summary>
    Private Sub FechaTela()
        Try
            ' DoEvents lets pending messages be processed before the modal confirmation appears.
            If VariavelGravacao = False Then
                Application.DoEvents()
                If MontaMsgBox("Deseja encerrar a tela?", 4, ClassesDraveDex.Configuracoes.Config.paf_nome) = Windows.Forms.DialogResult.Yes Then
                    Me.Close()
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If
        Catch EX As Exception : ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message) : End Try
    End Sub

    ''' <summary>
    ''' Moves to the next grid row: it loads that row's record and then moves the focus. Nothing
    ''' happens on an empty grid or on the last row.
    ''' </summary>
    Private Sub ProximoRegistro()
        Dim CodigoCliente As String

        Try
            If GridView2.RowCount = 0 Then Exit Sub

            ' Stops on the last row: with 3 rows and row 2 selected, 2 + 1 = 3 equals RowCount, so
            ' the method exits.
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows(0)
            CodigoCliente = GridView2.GetRowCellDisplayText(Row + 1, colCodigoIntegracao)
            ' An empty code from the next row stops the move before any record is loaded.
            If CodigoCliente = "" Then Exit Sub
            SelecionaRegistro(CodigoCliente, False)
            GridView2.FocusedRowHandle = Row + 1

        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro going backward; it stops at row 0.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Dim CodigoCliente As String

        Try
            If GridView2.RowCount = 0 Then Exit Sub

            ' The first row has no previous row, so the method exits.
            If GridView2.GetSelectedRows(0) = 0 Then
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows(0)
            CodigoCliente = GridView2.GetRowCellDisplayText(Row - 1, colCodigoIntegracao)
            SelecionaRegistro(CodigoCliente, False)
            GridView2.FocusedRowHandle = Row - 1

        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Sub
#End Region

#Region "[ Seleção da Linha Grid no Click e KeyUp ]"

    ''' <summary>
    ''' Loads the record of the grid's focused row and remembers that row in Row. Negative handles
    ''' are skipped, and any exception, including one from converting the display text to an
    ''' integer, is discarded silently.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Dim CodigoCliente As Integer

        Try
            ' Negative handles (such as group rows or no focus) are skipped by the check below.
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub
            ' The display text is converted to Integer here and back to String when passed to
            ' SelecionaRegistro.
            CodigoCliente = GridView2.GetRowCellDisplayText(Row, colCodigoIntegracao)

            SelecionaRegistro(CodigoCliente, False)
        Catch EX As Exception
        End Try
    End Sub

#End Region

#Region "[ Filtro Rapido ]"

    ''' <summary>
    ''' Pressing Enter in the quick-search box runs the filter.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search text and reloads the full list. Because ModoCarregamentoGrade filters
    ''' whenever the search box holds text, the text must be cleared first for the full list to
    ''' load.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            Me.txtBuscaRapida.Text = ""
            If Not ModoCarregamentoGrade() Then MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, ClassesDraveDex.Configuracoes.Config.paf_nome) : Exit Sub
            txtBuscaRapida.Focus()
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the grid with the rows matching the chosen criterion and the typed text for the
    ''' current store. Blank text, a load failure and an empty result each show their own message
    ''' and return focus to the search box where relevant.
    ''' </summary>
    Private Sub FiltraGrade()
        Dim Consulta As String

        Try
            If String.IsNullOrWhiteSpace(txtBuscaRapida.Text) Then
                MontaMsgBox("Use algum critério!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            ' The criterion is sent as the combo's display text, not its index, along with the
            ' search text and the store.
            Consulta = "Execute IntegracaoPedidosOnline_Filtra_Grade_Numerico " + _
                        Formata_Texto_Dados(cBoxPesquisa.Text) + "," + _
                        Formata_Texto_Dados(txtBuscaRapida.Text) + "," + _
                        Formata_Numerico_Dados(ConfigLoja)

            If Not CarregaGridTotalLocal(ClassesDraveDex.Configuracoes.Config.ConexaoDados, Me.GridControl2, Consulta, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar a lista!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ' An empty result leaves the grid empty; the edit fields keep whatever they were
            ' showing.
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, ClassesDraveDex.Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Changing the criterion clears the search text and changes the input rules: index 1 accepts
    ''' free text up to 50 characters, and every other index accepts digits only, up to 4.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            txtBuscaRapida.Text = ""
            ' Only index 1 is treated as text, so reordering the combo items changes which
            ' criterion is free text.
            Select Case cBoxPesquisa.SelectedIndex
                Case 1
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.NaoTem
                    txtBuscaRapida.MaxLength = 50
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.SomenteNumerico
                    txtBuscaRapida.MaxLength = 4
            End Select
            txtBuscaRapida.Focus()
        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True) : ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
    End Sub

#End Region

#Region "[ Teclas de Setinhas e Pagedown/up para Selecionar a linha do Grid ]"

    ''' <summary>
    ''' Keeps the edit fields in step with keyboard movement in the grid. KeyUp fires after the grid
    ''' has moved its focus, so SelecionaLinhaGrid reads the row just reached. Nothing happens in
    ''' insert mode, which protects unsaved input.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = False Then
                ' Enter loads the focused row and moves the cursor into the name field for
                ' editing.
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    txtNomeIntegracao.Focus()
                    Exit Sub
                End If

                ' Down, PageDown, Up and PageUp each reload the row the key just moved to.
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A mouse click on the grid loads the focused row, except in insert mode.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
                Exit Sub
            End If
        Catch EX As Exception
        End Try
    End Sub

#End Region

#Region "[ Seleção do Grid de Use Group ]"
    ''' <summary>
    ''' Expands every group after grouping changes, so grouped records remain visible and selectable
    ''' instead of being folded away.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch EX As Exception
        End Try
    End Sub
#End Region

#Region "[ Setinhas do Page Down e Up, Filtra Rapido, Escape ]"
    ''' <summary>
    ''' Form-level keys: PageDown and PageUp move through records only in browse mode. Escape is
    ''' always passed on, and FechaTela itself refuses to close during an insert.
    ''' </summary>
    Private Sub FRM_Cadastro_Integracao_PedidosOnline_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If VariavelGravacao = False Then

                If e.KeyCode = Keys.Next Then
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                End If

                If e.KeyCode = Keys.Prior Then
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            ' This check lies outside the insert-mode block so that Escape reaches FechaTela in
            ' both modes.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch EX As Exception
        End Try
    End Sub
#End Region

#Region "[ Variaveis utilizadas no Form ]"
    ''' <summary>
    ''' Public permission flags checked before inserting, saving and deleting. This class reads them
    ''' but never assigns them.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    ''' <summary>
    ''' True while a new record is being entered. IniciaGravacao sets it; FinalizaGravacao,
    ''' BotaoCancela and PageLoad clear it.
    ''' </summary>
    Private VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Grid row handle shared by navigation, cancel, delete and the grid reload. It is stored as
    ''' Double and converted implicitly wherever a row handle is used.
    ''' </summary>
    Private Row As Double
    Private GUID As String
#End Region

    ''' <summary>
    ''' In the three combos, Enter is turned into Tab so the cursor moves to the next control.
    ''' Marking the key as handled stops the combo from also acting on it.
    ''' </summary>
    Private Sub cboTipoComissao_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cboDiaMesFechamentoFatura.KeyPress, cboDiaMesVencimento.KeyPress, cboTipoComissao.KeyPress
        Try
            If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' On the first paint, focuses the search box in web mode or when the grid has rows; otherwise
    ''' it focuses the name field, ready for the insert that PageLoad started.
    ''' </summary>
    Private Sub FRM_Cadastro_Integracao_PedidosOnline_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' Later paints skip this block, so redraws don't move the cursor.
            If AberturaTela = True Then
                If ClassesDraveDex.Configuracoes.Config.TemWEB Then

                    txtBuscaRapida.Focus()

                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtNomeIntegracao.Focus()
                    End If
                End If
            End If

            ' Cleared unconditionally, so only the first Paint event runs the focus logic.
            AberturaTela = False

        Catch EX As Exception
        End Try
    End Sub

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar navigation buttons follow the same rule as PageDown and PageUp: they do nothing
    ''' in insert mode.
    ''' </summary>
    Private Sub btnProximo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            If VariavelGravacao = False Then
                ProximoRegistro()
                Exit Sub
            End If
        Catch EX As Exception
        End Try
    End Sub

    Private Sub btnAnterior_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
                Exit Sub
            End If
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar handlers delegate to the Botao* routines and discard their results. Those
    ''' routines report their own errors.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch EX As Exception
        End Try
    End Sub

    Private Sub btnMenuCancelar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch EX As Exception
        End Try
    End Sub

    Private Sub btnMenuGravar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch EX As Exception
        End Try
    End Sub

    Private Sub btnMenuExcluir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch EX As Exception
        End Try
    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            Me.txtBuscaRapida.Focus()
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enables the six payable fields only while the box is ticked. This matches the validation and
    ''' the null arguments that insert and update send when it is unticked.
    ''' </summary>
    Private Sub chkGerarContasAPagar_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkGerarContasAPagar.CheckedChanged
        txtPlano1.Enabled = Me.chkGerarContasAPagar.Checked
        txtPlano2.Enabled = Me.chkGerarContasAPagar.Checked

        Me.cboTipoComissao.Enabled = Me.chkGerarContasAPagar.Checked
        Me.txtComissao.Enabled = Me.chkGerarContasAPagar.Checked
        Me.cboDiaMesFechamentoFatura.Enabled = Me.chkGerarContasAPagar.Checked
        Me.cboDiaMesVencimento.Enabled = Me.chkGerarContasAPagar.Checked
    End Sub

    ''' <summary>
    ''' Enter on an empty plan-1 field, or F2 at any time, opens the picker for "PlanoContas1" and
    ''' then passes both plan texts to PlanoUmEdita. Backspace or Delete passes the field to
    ''' EmBranco.
    ''' </summary>
    Private Sub txtPlano1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPlano1.KeyDown
        Try
            ' Enter alone on a filled field does nothing here, so an existing value is not
            ' replaced by accident.
            If e.KeyCode = Keys.Enter And Me.txtPlano1.Text = "" Then
                TelaEscolheItem("PlanoContas1", txtPlano1, "", True, "", "")
                PlanoUmEdita(Me.txtPlano1.Text, Me.txtPlano2.Text, txtPlano1, txtPlano2)
                e.Handled = False : Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("PlanoContas1", txtPlano1, "", True, "", "")
                PlanoUmEdita(Me.txtPlano1.Text, Me.txtPlano2.Text, txtPlano1, txtPlano2)
                e.Handled = False : Exit Sub
            End If

            ' Backspace and Delete both go to EmBranco for plan 1, while the plan-2 handler reacts
            ' to Backspace only.
            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                EmBranco(Me.txtPlano1)
                e.Handled = False : Exit Sub
            End If
        Catch EX As Exception : End Try
    End Sub

    ''' <summary>
    ''' Enter on an empty plan-2 field, or F2, calls PlanoContasSelect with both plan fields.
    ''' Backspace passes plan 2 to EmBranco.
    ''' </summary>
    Private Sub txtPlano2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPlano2.KeyDown
        Try
            If e.KeyCode = Keys.Enter And Me.txtPlano2.Text = "" Then
                ' Both outcomes of PlanoContasSelect end the same way, so its result changes
                ' nothing here.
                If Not PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) = True Then
                    e.Handled = False : Exit Sub
                End If
                e.Handled = False : Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                If Not PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) = True Then
                    e.Handled = False : Exit Sub
                End If
                e.Handled = False : Exit Sub
            End If

            ' Only Backspace is handled for plan 2; Delete falls through.
            If e.KeyCode = Keys.Back Then
                EmBranco(Me.txtPlano2)
                e.Handled = False : Exit Sub
            End If
        Catch EX As Exception : End Try
    End Sub

    ''' <summary>
    ''' Any edit to plan 1 also clears plan 2, so plan 2 cannot be left paired with a plan 1 it was
    ''' not chosen with. Setting LimpaPlano2 to False before changing plan 1 skips this once.
    ''' </summary>
    Private Sub txtPlano1_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPlano1.TextChanged
        Try
            ' The flag is set back to True after each change, so only the single change right
            ' after it was set to False keeps plan 2.
            If LimpaPlano2 = True Then
                EmBranco(Me.txtPlano2)
            End If
            LimpaPlano2 = True
        Catch EX As Exception : End Try

    End Sub
End Class
