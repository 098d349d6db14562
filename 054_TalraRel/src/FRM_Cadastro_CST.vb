' Maintains a table of CST / CSOSN codes on a DevExpress form: a grid lists rows returned by
' stored procedures, and the edit fields show one record, looked up by its code plus the CSOSN
' flag. VariavelGravacao switches the form between browsing and insert mode. IniciaGravacao enters
' insert mode, and FinalizaGravacao or BotaoCancela leave it, swapping toolbar captions, shortcuts
' and field editability; while it is set, grid clicks, paging and closing are refused. Insert,
' update and delete build "Execute ..." command strings from the fields, pass them to shared data
' helpers, then reload the grid. When Config.TemWEB is set, PageLoad does not load the grid and
' each change empties it, so records are reached through the quick search.
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports System.Data


Public Class FRM_Cadastro_CST
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis Globais"

    ''' <summary>
    ''' Permission flags checked by IniciaGravacao, BotaoGravar and BotaoExcluir. They start False,
    ''' so each action shows "Acesso negado!" unless the caller sets them before the form is used.
    ''' IniciaGravacao stays silent when it is called during load.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    ''' <summary>
    ''' True while a new record is being typed. Paging, grid clicks and FechaTela check it, and
    ''' Enter in txtNome uses it to choose between insert and update.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Grid row handle last read from the selection or focus. ModoCarregamentoGrade refocuses it
    ''' after a reload, and BotaoExcluir reads it after a delete to choose the record that takes the
    ''' deleted one's place.
    ''' </summary>
    Dim Row As Double
    Dim GUID As String
    ''' <summary>
    ''' True only until the first Paint, so the initial focus choice in FRM_Cadastro_CST_Paint runs
    ''' once.
    ''' </summary>
    Dim AberturaTela As Boolean = True

#End Region

    ''' <summary>
    ''' Closes the form when PageLoad reports failure. PageLoad shows and logs its own errors, so
    ''' the empty Catch here only covers the close itself.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        Try

            If Not PageLoad() Then
                Me.Close()
            End If

        Catch ex As Exception

        End Try

    End Sub

#Region "Funcoes Práticas"

    ''' <summary>
    ''' Clears the fields and selects search criterion 1, the "contains" search in FiltraGrade.
    ''' Outside TemWEB mode it then loads the grid and shows the selected row. Returns False only
    ''' when the grid load fails or an exception is caught, and the Load handler then closes the
    ''' form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try

            ' Shared values read by the error helpers. They are set before any other step so that
            ' errors raised during loading carry this screen's name.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de CST / CSOSN"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            'Inicializa Campos
            Call LimpaCampos()

            'Inicia Variaveis
            VariavelGravacao = False

            'Carrega Critério mais usado
            cBoxPesquisa.SelectedIndex = 1

            ' Setting cBoxPesquisa.SelectedIndex above fires EscolheCriterio, which empties
            ' txtBuscaRapida. Because the box is empty, ModoCarregamentoGrade loads the full list
            ' instead of reapplying a filter.
            If Not ClassesMisterChefNet.Configuracoes.Config.TemWEB Then

                'Habilita Botão Restaurar
                btRestaurar.Visible = True

                'Carrega Grid
                If Not ModoCarregamentoGrade() Then Return False

                ' The first selected row's code and CSOSN flag fill the edit fields, so the form
                ' opens showing the grid's current record.
                If GridView2.RowCount <> 0 Then

                    Row = GridView2.GetSelectedRows()(0)
                    Call SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código CST"), GridView2.GetRowCellValue(Row, "CSOSN_Entrada"), False)

                End If

                'Se a tabela estiver vazia inicia gravaçao, para não permitir que o usuário atrapalhe o lançamento do primeiro registro
                If GridView2.DataRowCount = 0 Then
                    ' With Load = True, a user without Inserir permission gets no message and
                    ' simply sees the empty form in browse mode.
                    Call IniciaGravacao(True)
                End If

            End If

            PageLoad = True

        Catch ex As Exception

            ' The error is shown and logged, and PageLoad stays False, so the form closes.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' If the quick search box has text, the filter is reapplied instead of loading every row. This
    ''' keeps the user's filter in place after insert, update and delete. That branch returns True
    ''' even when the filter shows an error or finds nothing. Otherwise CST_Carrega_Grade fills
    ''' GridControl2. An empty result still counts as success: it moves focus to the search box and
    ''' returns before the row refocus at the end.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        ModoCarregamentoGrade = False

        Try
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                Return True
            End If

            ' Only a failed load of the full list returns False here; callers such as
            ' btRestaurar_Click report it.
            If Not FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, GridControl2, "Execute CST_Carrega_Grade", ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                Return False
            End If

            ModoCarregamentoGrade = True

            'Verifica se a tabela contém registros, se a consulta SQL acima não retornar linhas
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            ' Rows exist, so the grid is shown and takes focus for keyboard navigation.
            GridControl2.Visible = True
            GridControl2.Focus()

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        Try
            ' Restores focus to the row handle remembered before the reload. Any exception while
            ' setting it is ignored.
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Insert-mode toolbar. Novo becomes the save button and Cancelar gets F4. Gravar and Excluir
    ''' lose both their enabled state and their shortcuts, so neither an update nor a delete can run
    ''' against a record that is still being typed.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
            btnMenuGravar.Enabled = False
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.None)
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.None)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Browse-mode counterpart: Cancelar loses F4, Gravar gets F5 and Excluir gets F6. Unlike
    ''' DesabilitaBotoesToolBar, errors here are shown and logged.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.None)
            btnMenuGravar.Enabled = True
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Funcoes Banco de Dados"

    ''' <summary>
    ''' Load is True only when called from PageLoad, and then a denied user gets no message.
    ''' Otherwise it sets VariavelGravacao and clears the fields. It also unlocks the code and the
    ''' CST/CSOSN choice, which stay read-only in browse mode because there they name the record
    ''' that UpdateRegistro and BotaoExcluir act on.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        Try

            If Not Inserir Then

                If Load = False Then
                    FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                End If
                Exit Sub

            End If

            'Iniciando Gravação
            VariavelGravacao = True

            'Desabilita Botoes
            DesabilitaBotoesToolBar()

            ' limpa os campos
            LimpaCampos()
            txtCodigo.ReadOnly = False
            rbCSOSN.Enabled = True
            rbCST.Enabled = True
            txtCodigo.Focus()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Leaves insert mode after a save: it locks the key fields and reloads the saved record from
    ''' txtCodigo and rbCSOSN. Outside TemWEB mode it then reloads the grid and focuses the first
    ''' row whose displayed code equals txtCodigo.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        FinalizaGravacao = False

        Try

            VariavelGravacao = False

            'Habilita Botoes
            HabilitaBotoesToolBar()

            'Desabilita Edição
            txtCodigo.ReadOnly = True
            rbCSOSN.Enabled = False
            rbCST.Enabled = False

            'Carrega Registro que foi gravado
            SelecionaRegistro(txtCodigo.Text, rbCSOSN.Checked, True)

            'Carrega Grid
            If Not ClassesMisterChefNet.Configuracoes.Config.TemWEB Then

                ' A failed grid reload ends here with the form already back in browse mode.
                If Not ModoCarregamentoGrade() Then Return False

                'Faz um Loop e procura onde o txtCodigo_Text = Sql_Banco_Codigo para focalizar no Grid
                If GridView2.RowCount <> 0 Then
                    ' A linear scan that compares only the code column, so if the same code
                    ' appears as both CST and CSOSN, the first matching row gets focus.
                    For i As Integer = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(i, "Código CST") = txtCodigo.Text Then
                            GridView2.FocusedRowHandle = i
                            Exit For
                        End If
                    Next
                End If

            Else
                ' In TemWEB mode the grid is emptied, and the user finds records again through the
                ' quick search.
                GridControl2.DataSource = Nothing
            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds CST_Inserir_Registro with code, name, current timestamp, user name and CSOSN flag, in
    ''' that order, because the values are passed by position. Before executing, it looks the record
    ''' up with CST_Seleciona_Registro using the same code and flag. A hit clears and refocuses
    ''' txtCodigo and returns False, which keeps BotaoInserir in insert mode. Example: code 101 with
    ''' rbCSOSN checked is checked only against the rows the query returns for code 101 with the
    ''' flag set.
    ''' </summary>
    Private Function InserirRegistro() As Boolean

        InserirRegistro = False
        Dim ins As String

        Try

            ins &= "Execute CST_Inserir_Registro "
            ins &= FuncoesDados.Formata_Texto_Dados(txtCodigo.Text)
            ins &= "," & FuncoesDados.Formata_Texto_Dados(txtNome.Text)
            ins &= "," & FuncoesDados.Formata_DataHora_Dados_ST(Now, "-")
            ins &= "," & FuncoesDados.Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome)
            ins &= "," & FuncoesDados.crtBooleano(rbCSOSN.Checked)

            'Verifica se já existe o ID de Conta que o usuário está tentando inserir e cancela a inserção do registro em caso de duplicação
            If FuncoesDados.ComCLS.VerificaCodigoRepetido(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Código CST",
                "Execute CST_Seleciona_Registro " & FuncoesDados.Formata_Texto_Dados(txtCodigo.Text) & "," & FuncoesDados.crtBooleano(rbCSOSN.Checked)) Then
                FuncoesDados.LimpaeFoco(txtCodigo, False)
                Exit Function
            End If


            ' Returns False on a failed write, so BotaoInserir stops and the typed values stay on
            ' screen.
            If Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, ins, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                Return False
            End If

            InserirRegistro = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends the same five values, in the same order, as InserirRegistro, but without a duplicate
    ''' check. Outside insert mode the code and flag fields are read-only, so they hold the values
    ''' of a record that was loaded from the database.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean

        UpdateRegistro = False
        Dim ins As String = ""

        Try

            ins += "Execute CST_Update_Registro "
            ins += FuncoesDados.Formata_Texto_Dados(txtCodigo.Text)
            ins += "," & FuncoesDados.Formata_Texto_Dados(txtNome.Text)
            ins += "," & FuncoesDados.Formata_DataHora_Dados_ST(Now, "-")
            ins += "," & FuncoesDados.Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome)
            ins += "," & FuncoesDados.crtBooleano(rbCSOSN.Checked)

            If Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, ins, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                Return False
            End If

            UpdateRegistro = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Clears the fields first, so an empty result or an error leaves the form blank rather than
    ''' showing the previous record. It then fills the fields from the first row of the first
    ''' returned table. The wait cursor is restored in Finally on every path.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal CSOSN_Entrada As Boolean, ByVal TemGUID As Boolean) As Boolean

        Cursor.Current = Cursors.WaitCursor

        SelecionaRegistro = False

        Try
            Dim tblCliente As DataSet
            Dim Counter As Integer

            Dim sql As String

            'Inicializando Campos
            Call LimpaCampos()
            sql = "Execute CST_Seleciona_Registro " & FuncoesDados.Formata_Texto_Dados(Codigo) & "," & FuncoesDados.crtBooleano(CSOSN_Entrada)

            tblCliente = FuncoesDados.ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sql, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)

            'Implementando DataSet
            For Counter = 0 To tblCliente.Tables(0).Rows.Count - 1

                ' formatando data
                'colocando campos

                'Operador
                If Not IsDBNull(tblCliente.Tables(0).Rows(0).Item("Operador")) Then
                    txtOperador.Text = Convert.ToString(tblCliente.Tables(0).Rows(0).Item("Operador"))
                End If

                'Data de Atualização
                If Not IsDBNull(tblCliente.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' A stored "01/01/1900" is treated as having no update date and leaves the
                    ' field blank. Any other value is shown as a short date, cut to at most 11
                    ' characters.
                    If tblCliente.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(tblCliente.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If

                'Código
                If Not IsDBNull(tblCliente.Tables(0).Rows(0).Item("Código CST")) Then
                    txtCodigo.Text = Convert.ToString(tblCliente.Tables(0).Rows(0).Item("Código CST"))
                End If

                'Descrição
                If Not IsDBNull(tblCliente.Tables(0).Rows(0).Item("Nome CST")) Then
                    txtNome.Text = Convert.ToString(tblCliente.Tables(0).Rows(0).Item("Nome CST"))
                End If

                'CSOSN_Entrada
                If Not IsDBNull(tblCliente.Tables(0).Rows(0).Item("CSOSN_Entrada")) AndAlso Convert.ToString(tblCliente.Tables(0).Rows(0).Item("CSOSN_Entrada")) = True Then
                    rbCST.Checked = False
                    rbCSOSN.Checked = True
                Else
                    rbCST.Checked = True
                    rbCSOSN.Checked = False
                End If

            Next

            SelecionaRegistro = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

#End Region

#Region "Funcoes Operacionais"

    ''' <summary>
    ''' Resets the form to an empty CST record. SelecionaRegistro, IniciaGravacao and the cancel,
    ''' delete and update paths rely on this default.
    ''' </summary>
    Private Sub LimpaCampos()

        Try

            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtCodigo.Text = ""
            txtNome.Text = ""
            rbCSOSN.Checked = False
            rbCST.Checked = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Trim makes whitespace-only input count as blank. The code is checked before the name, and
    ''' only the first missing field gets a message and focus.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean

        VerificaCamposObrigatorio = False

        Try

            'Verifica os campos Obrigatórios
            If Trim(txtCodigo.Text) = "" Then
                MsgBox("Formato inválido: Código em branco!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                txtCodigo.Focus()
                Exit Function
            End If
            If Trim(txtNome.Text) = "" Then
                MsgBox("Formato inválido: Nome em branco!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                txtNome.Focus()
                Exit Function
            End If
            'Verifica os campos Obrigatórios FIM/////////////////////////////////////////////////////////

            VerificaCamposObrigatorio = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Works in two steps. In browse mode the click only starts insert mode. In insert mode it
    ''' validates, inserts, then asks whether to add more records. Yes keeps insert mode, clears the
    ''' fields and refreshes the grid. No calls FinalizaGravacao, which reloads the fields from
    ''' txtCodigo and rbCSOSN, so the record just saved is shown.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False

        Try

            'Começa o processo de Gravação
            If VariavelGravacao = True Then

                'Verifica os campos Obrigatórios
                If Not VerificaCamposObrigatorio() Then Return False

                If Not InserirRegistro() Then Return False

                ' DoEvents processes pending window messages so the form repaints before the modal
                ' question appears.
                System.Windows.Forms.Application.DoEvents()

                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then

                    LimpaCampos()

                    If Not ClassesMisterChefNet.Configuracoes.Config.TemWEB Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If

                    txtCodigo.Focus()

                Else
                    FinalizaGravacao()
                    txtBuscaRapida.Focus()
                End If

            Else
                ' se gravação ainda não foi iniciada inicia
                Call IniciaGravacao(False)

            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Leaves insert mode without saving. It restores the browse toolbar and locks the key fields,
    ''' then reloads the record of the grid's selected row so the fields match the grid again. With
    ''' an empty grid the fields stay blank.
    ''' </summary>
    Private Sub BotaoCancela()

        Try

            VariavelGravacao = False

            'Habilita Botoes
            HabilitaBotoesToolBar()

            'Limpa Campos
            LimpaCampos()

            'Desabilita Edição
            Me.txtCodigo.ReadOnly = True
            Me.rbCSOSN.Enabled = False
            Me.rbCST.Enabled = False

            If GridView2.RowCount <> 0 Then

                Row = GridView2.GetSelectedRows()(0)
                Dim IDCaixa = GridView2.GetRowCellDisplayText(Row, "Código CST")
                Dim CSOSN_Entrada As Boolean = GridView2.GetRowCellValue(Row, "CSOSN_Entrada")
                Call SelecionaRegistro(IDCaixa, CSOSN_Entrada, False)

            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Checks run in this order: a record is shown, Gravar permission, required fields, then
    ''' confirmation. Only after all of them pass does UpdateRegistro run.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        BotaoGravar = False

        Try

            If txtCodigo.Text = "" Then
                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Gravar = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            'Verifica os campos Obrigatórios
            If Not VerificaCamposObrigatorio() Then Return False

            If MontaMsgBox("Gravar esta ficha?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then Exit Function

            If Not UpdateRegistro() Then Return False

            ' In TemWEB mode the fields and the grid are both cleared after the update, so nothing
            ' stale stays on screen.
            If Not ClassesMisterChefNet.Configuracoes.Config.TemWEB Then
                'Carrega Grid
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
    ''' The delete command passes only txtCodigo, without the CSOSN flag. After the grid reloads,
    ''' the record now at handle Row is shown. If that handle shows no code because the deleted row
    ''' was the last one, selection falls back to the new last row. Example: 5 rows with Row = 4 are
    ''' deleted down to 4 rows, handle 4 is empty, so Row becomes 3.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean

        BotaoExcluir = False

        Try

            If txtCodigo.Text = "" Then
                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Excluir = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If MontaMsgBox("Deseja excluir o CST: " & txtCodigo.Text & "?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then Exit Function

            Dim Sql As String = "Execute CST_Deleta_Registro " & FuncoesDados.Formata_Texto_Dados(txtCodigo.Text)

            If Not FuncoesDados.ComCLS.DeletaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Sql, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then Return False

            ' Outside TemWEB mode the reloaded grid decides which record appears next. An empty
            ' grid just clears the fields.
            If Not ClassesMisterChefNet.Configuracoes.Config.TemWEB Then

                ModoCarregamentoGrade()

                If GridView2.RowCount <> 0 Then

                    Dim IDCaixa = GridView2.GetRowCellDisplayText(Row, "Código CST")
                    Dim CSOSN_Entrada = GridView2.GetRowCellValue(Row, "CSOSN_Entrada")

                    If IDCaixa = "" Then
                        Row = GridView2.RowCount - 1
                        IDCaixa = GridView2.GetRowCellDisplayText(Row, "Código CST")
                        CSOSN_Entrada = GridView2.GetRowCellValue(Row, "CSOSN_Entrada")
                        GridView2.FocusedRowHandle = Row
                    End If

                    Call SelecionaRegistro(IDCaixa, CSOSN_Entrada, False)

                Else
                    LimpaCampos()
                End If

            Else
                ' In TemWEB mode there is no list to fall back on, so the grid and fields are
                ' cleared.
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
    ''' Used by both Esc and btnFim. It refuses to close during insert mode and otherwise asks for
    ''' confirmation first.
    ''' </summary>
    Private Sub FechaTela()

        Try

            If VariavelGravacao = False Then
                System.Windows.Forms.Application.DoEvents()
                If MontaMsgBox("Deseja encerrar a tela?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then Me.Close()
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Moves to the row after the first selected one and stops at the last row. Example: with 10
    ''' rows and row 9 selected, 9 + 1 equals RowCount, so nothing happens. A blank code in the next
    ''' row also stops the move. The fields are filled before the grid focus moves.
    ''' </summary>
    Private Sub ProximoRegistro()

        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then Exit Sub
            Row = GridView2.GetSelectedRows()(0)

            Dim IDCaixa = GridView2.GetRowCellDisplayText(Row + 1, "Código CST")

            If IDCaixa = "" Then Exit Sub

            ' The flag is read into a String and converted back to Boolean when SelecionaRegistro
            ' is called.
            Dim CSOSN_Entrada As String = GridView2.GetRowCellValue(Row + 1, "CSOSN_Entrada")
            Call SelecionaRegistro(IDCaixa, CSOSN_Entrada, False)
            GridView2.FocusedRowHandle = Row + 1
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Moves to the row before the first selected one and stops at row 0. The fields are filled
    ''' before focus moves to Row - 1.
    ''' </summary>
    Private Sub AnteriorRegistro()

        Try

            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) = 0 Then Exit Sub
            Row = GridView2.GetSelectedRows()(0)
            Call SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código CST"), GridView2.GetRowCellValue(Row - 1, "CSOSN_Entrada"), False)
            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the grid's focused row into the fields. Negative handles, such as DevExpress group
    ''' rows or no focused row, are skipped.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()

        Try

            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub

            Dim IDNomeTipoLista As String = GridView2.GetRowCellDisplayText(Row, "Código CST")
            Dim CSOSN_Entrada As Object = GridView2.GetRowCellValue(Row, "CSOSN_Entrada")

            Call SelecionaRegistro(IDNomeTipoLista, CSOSN_Entrada, False)

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Enter runs the same filter as the Filtrar button.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then FiltraGrade() : e.Handled = False
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clears the search text first so that ModoCarregamentoGrade loads the full list instead of
    ''' reapplying the filter. PageLoad makes this button visible only outside TemWEB mode.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btRestaurar.Click

        Try
            txtBuscaRapida.Text = ""
            If Not ModoCarregamentoGrade() Then MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome) : Exit Sub
            txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Criterion 0 passes the text unchanged, and criterion 1 wraps it in % for a contains match.
    ''' Example: "10" becomes '%10%'. The combo's visible text is sent as the first argument so that
    ''' CST_Filtra_Grade knows which criterion was chosen. An empty result leaves the grid empty and
    ''' returns focus to the search box.
    ''' </summary>
    Private Sub FiltraGrade()

        Try
            Dim Sql As String

            If txtBuscaRapida.Text = "" Then
                MontaMsgBox("Use algum critério!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    Sql = "Execute CST_Filtra_Grade " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados(txtBuscaRapida.Text)
                Case 1
                    Sql = "Execute CST_Filtra_Grade " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
            End Select

            If Not FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, GridControl2, Sql, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar a lista!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

#End Region

#Region "Cliques, DblClicks, etc..."

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            EscolheCriterio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on every criterion change and clears the search box, so an old search term is not
    ''' applied to the new criterion. Both criteria accept normal text of up to 50 characters.
    ''' </summary>
    Private Sub EscolheCriterio()

        Try

            txtBuscaRapida.Text = ""

            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 1
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.NORMAL
                    txtBuscaRapida.MaxLength = 50
            End Select

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Left arrow in the criterion combo jumps back to the search box.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown

        Try
            If e.KeyCode = Keys.Left Then Me.txtBuscaRapida.Focus() : e.Handled = False
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handled on key up, after the grid has already moved its focus, so SelecionaLinhaGrid reads
    ''' the new row. Enter also moves focus to txtCodigo for editing. The whole handler does nothing
    ''' during insert mode.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.Enter Then SelecionaLinhaGrid() : txtCodigo.Focus() : e.Handled = False : Exit Sub
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then SelecionaLinhaGrid() : e.Handled = False : Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' During insert mode a click only shows a warning, and the fields being typed are left
    ''' untouched.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click

        Try
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Expands every group after the user groups by a column, so the rows stay visible without
    ''' being opened by hand.
    ''' </summary>
    Private Sub GridView2_EndGrouping(sender As Object, e As EventArgs) Handles GridView2.EndGrouping

        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' PageDown and PageUp page through records only outside insert mode. Esc always goes to
    ''' FechaTela, which itself refuses to close during insert mode.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            If Me.VariavelGravacao = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                End If
                If e.KeyCode = Keys.PageUp Then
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

    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try
            If e.KeyCode = Keys.Enter Then FiltraGrade() : e.Handled = False : Exit Sub
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            If cBoxPesquisa.SelectedIndex = 2 Then FiltraGrade() : Exit Sub
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter in the name field saves: BotaoInserir while inserting, BotaoGravar for an existing
    ''' record.
    ''' </summary>
    Private Sub txtNome_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                If VariavelGravacao Then : BotaoInserir() : Else : BotaoGravar() : End If
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Focus set during Load has no effect while the form is not yet visible, so the initial focus
    ''' is chosen on the first paint. With an empty local grid, PageLoad may already have started
    ''' insert mode, so txtCodigo receives focus.
    ''' </summary>
    Private Sub FRM_Cadastro_CST_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint

        Try

            If AberturaTela Then

                If ClassesMisterChefNet.Configuracoes.Config.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtCodigo.Focus()
                    End If
                End If

            End If
            ' Cleared after the first paint even if no focus was set, so later repaints never move
            ' focus.
            AberturaTela = False
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            FechaTela()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Paging buttons are ignored while a new record is being entered.
    ''' </summary>
    Private Sub btnProximo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick

        Try
            If VariavelGravacao = False Then
                ProximoRegistro()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAnterior_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick

        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The same button both starts insert mode and saves the new record; its caption changes to
    ''' match.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick

        Try
            BotaoInserir()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuCancelar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick

        Try
            BotaoCancela()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick

        Try
            BotaoGravar()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick

        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick

        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
