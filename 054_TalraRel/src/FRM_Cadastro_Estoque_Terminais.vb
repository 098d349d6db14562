' Maintains the records that tie a terminal number and a production point to a stock for the
' current store, through a grid, a set of edit fields and a toolbar. Every read and write is an
' Execute string for a stored procedure, built from the Formata_* helpers and sent through
' FuncoesDados or ClasseFuncoesGerais. Picking a grid row loads that record into the fields
' through SelecionaRegistro, which also keeps the terminal and production point as loaded, so
' UpdateRegistro can skip the duplicate check when neither has changed. VariavelGravacao switches
' the form between browsing and insert mode: it decides which toolbar buttons work and what Enter
' does, and it blocks grid navigation and closing while an insert is open. When Config.TemWEB is
' true the full grid is never loaded, and it is cleared after each save or delete.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Partial Public Class FRM_Cadastro_Estoque_Terminais
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Permission flags set by the caller of the form. IniciaGravacao reads Inserir, BotaoGravar
    ''' reads Gravar and BotaoExcluir reads Excluir. They start as False, so each action answers
    ''' "Acesso negado!" unless the caller sets its flag.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    ''' <summary>
    ''' Terminal, production point and stock name as SelecionaRegistro last loaded them. LimpaCampos
    ''' clears them, and UpdateRegistro compares the first two against the current fields.
    ''' </summary>
    Dim _numeroTerminalOriginal As String
    Dim _pontoProducaoOriginal As String
    Dim _estoqueAuxiliarOriginal As String
#Region "Variáveis"
    ''' <summary>
    ''' True while a new record is being entered. Grid clicks, keyboard navigation and FechaTela are
    ''' ignored while it is True, and Enter on cbEstoque calls BotaoInserir instead of BotaoGravar.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Lets only the first Paint event move focus; after that Paint does nothing.
    ''' </summary>
    Dim AberturaTela As Boolean = True
    ''' <summary>
    ''' Grid row handle shared across methods. PageLoad, BotaoCancela and the navigation routines
    ''' set it, ModoCarregamentoGrade refocuses it after a reload, and BotaoExcluir reads it again
    ''' after a delete.
    ''' </summary>
    Dim Row As Double
    Dim CodigoNovo As String
    Dim GUID As String
#End Region
#Region "Carga Página"
    'Construtores
    Public Sub New()
        MyBase.New()
        '
        ' O construtor Windows Form requer essa chamada.
        '
        InitializeComponent()
        '
        ' Adicione qualquer código de inicialização após a chamada InitializeComponent
        '
    End Sub
    ''' <summary>
    ''' If PageLoad reports failure the form closes right away; any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_Cadastro_Fornecedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns False when the stock combo or the grid fails to load; an exception is reported and
    ''' also leaves the result False. In web mode it returns True before any grid work, so the form
    ''' opens with an empty grid.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' Sets the shared error-context strings before any step that can fail and report
            ' through MontaMsgErro.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro Estoque x Terminais"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"
            ' LimpaCampos runs before the stock combo has a DataSource, so its cbEstoque branch is
            ' skipped here and the combo index is set just below.
            LimpaCampos()
            VariavelGravacao = False
            If FuncoesDados.PreencheComboBox(cbEstoque, "SELECT [Código Estoque], [Nome Estoque] FROM [Estoque Cadastro] WHERE Loja = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, "Nome Estoque", "Código Estoque") = False Then Return False
            ' Setting index 0 raises SelectedIndexChanged, so SelecionaCriterio puts the search
            ' box into numeric mode with a maximum length of 2.
            cBoxPesquisa.SelectedIndex = 0
            If cbEstoque.Items.Count > 0 Then
                cbEstoque.SelectedIndex = 0
            End If
            If Config.TemWEB = True Then Return True
            ' The restore button becomes visible only outside web mode, where a full grid reload
            ' exists to restore to.
            btRestaurar.Visible = True
            If ModoCarregamentoGrade() = False Then Return False

            ' Loads the record of the first selected row so the fields match the grid when the
            ' form opens.
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Contador"))
            End If
            ' An empty table drops straight into insert mode. Load=True keeps a user without
            ' Inserir from getting a denial message at startup.
            If GridView2.DataRowCount = 0 Then
                IniciaGravacao(True)
            End If
            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' When the search box has text, the current filter runs again instead of the full load, and
    ''' the function returns True whatever the filter found. Otherwise the store's full list is
    ''' loaded. An empty result returns True with focus on the search box; any other success
    ''' refocuses the remembered row.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try
            '   MONTA GRADE 2
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                Return True
            Else
                ' A load failure returns False without touching the focused row.
                If FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute Estoque_Terminais_Carrega_Grade " & FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), Config.TemWEB) = False Then Return False
                ModoCarregamentoGrade = True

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
        ' Kept in a separate Try so a stale handle fails quietly. For example, if Row is 3 and the
        ' reloaded grid has five rows, focus goes back to row 3.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try
    End Function


#End Region
#Region "Atualização"
#Region "Rotinas Passagem de Paramentros"

    ''' <summary>
    ''' Returns the edit fields to a blank new-record state and clears the remembered originals.
    ''' Afterwards UpdateRegistro sees any non-empty terminal as changed, so it runs the duplicate
    ''' check.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtContador.Text = "" 'Codigo Unico autoincrimento

            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtTerminal.Text = ""
            ' Production point goes back to the first entry of its list.
            cbPontoProducao.SelectedIndex = 0
            _numeroTerminalOriginal = ""
            _estoqueAuxiliarOriginal = ""
            _pontoProducaoOriginal = ""
            ' The stock combo is reset only once it is bound to a table with rows, because setting
            ' an index on an unbound or empty combo would fail.
            If cbEstoque.DataSource IsNot Nothing Then
                If CType(cbEstoque.DataSource, DataTable).Rows.Count > 0 Then
                    cbEstoque.SelectedIndex = 0
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Puts the toolbar into insert mode. The New button becomes the confirm action, Cancel gets
    ''' F4, and Save and Delete lose both their enabled state and their shortcuts, so F5 and F6
    ''' cannot fire them during an insert.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ShortCut = Shortcut.F4
            btnMenuGravar.Enabled = False
            btnMenuGravar.ShortCut = Nothing
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ShortCut = Nothing
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Reverses DesabilitaBotoesToolBar for browse mode: Cancel off, Save on F5, Delete on F6, and
    ''' the New button caption restored.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ShortCut = Nothing
            btnMenuGravar.Enabled = True
            btnMenuGravar.ShortCut = Shortcut.F5
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ShortCut = Shortcut.F6
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Starts insert mode only when the Inserir permission is set. Load=True is the startup call
    ''' and suppresses the denial message.
    ''' </summary>
    Private Sub IniciaGravacao(Optional ByVal Load As Boolean = False)
        Try
            If Inserir = False Then
                If Load = False Then FuncoesDados.MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            'FINALIZAÇÃO DE BOTÕES POWER BUTTONs
            VariavelGravacao = True
            'BOTÕES MENU
            DesabilitaBotoesToolBar()
            'LIMPAR CAMPOS
            LimpaCampos()
            ' The terminal is the first field of a new record.
            txtTerminal.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode after a successful insert when the user declines to add more.
    ''' SelecionaRegistro gets an empty Contador with Maximo True, so the procedure chooses which
    ''' record fills the fields. Outside web mode the grid is then reloaded and focus moves to the
    ''' row whose Contador matches.
    ''' </summary>
    Private Sub FinalizaGravacao()
        Try
            Dim intContador As Integer

            VariavelGravacao = False
            'BOTÕES MENU
            HabilitaBotoesToolBar()
            'SOMENTE GRADE
            SelecionaRegistro("", True)


            ' In web mode there is no full list to reload, so the grid is emptied and the method
            ' stops.
            If Config.TemWEB = True Then GridControl2.DataSource = Nothing : Exit Sub
            If ModoCarregamentoGrade() = False Then Exit Sub

            If GridView2.RowCount <> 0 Then
                ' Linear scan of the display text. For example, if SelecionaRegistro put "17" in
                ' txtContador and row 4 shows 17, row 4 gets focus.
                For intContador = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(intContador, "Contador") = txtContador.Text Then
                        GridView2.FocusedRowHandle = intContador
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

#End Region
#Region "ROTINA GRAVAÇÃO DE DADOS"

    ''' <summary>
    ''' Arguments go in the fixed positional order of Estoque_Terminais_Inserir: timestamp,
    ''' operator, terminal, production point, stock code, store. No Contador is sent. The function
    ''' returns False on a duplicate, on a failed write or on an exception.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        Try
            Dim strInsert As String
            '0 - Contador 
            strInsert = "Execute Estoque_Terminais_Inserir "
            strInsert += FuncoesDados.Formata_DataHora_Dados_ST(Now, "-") 'Data Atualização

            strInsert += "," & FuncoesDados.Formata_Texto_Dados(Configuracoes.Config.ConfigUsuarioNome) 'Operador
            strInsert += "," & FuncoesDados.Formata_Numerico_Dados(txtTerminal.Text) 'Nº Terminal
            strInsert += "," & FuncoesDados.Formata_Texto_Dados(cbPontoProducao.Text) 'Local Produção
            strInsert += "," & FuncoesDados.Formata_Numerico_Dados(cbEstoque.SelectedValue) 'Código Estoque
            strInsert += "," & FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) 'Loja

            ' The duplicate check runs after the command is built but before anything is written.
            ' VerificaRepetido shows its own message, and focus returns to the terminal for
            ' correction.
            If VerificaRepetido(txtTerminal.Text, cbPontoProducao.Text, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) = False Then txtTerminal.Focus() : Exit Function

            If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, strInsert, Config.TemWEB) = False Then Return False
            Return True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The argument order differs from the insert: Contador and store come first, then timestamp,
    ''' operator, terminal, production point and stock code. It must stay in step with
    ''' Estoque_Terminais_Update.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Try
            Dim strUPDATE As String
            strUPDATE = "Execute Estoque_Terminais_Update "
            strUPDATE += FuncoesDados.Formata_Numerico_Dados(txtContador.Text) 'Contador
            strUPDATE += "," & FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) 'Loja
            strUPDATE += "," & FuncoesDados.Formata_DataHora_Dados_ST(Now, "-") 'Data Atualizações

            strUPDATE += "," & FuncoesDados.Formata_Texto_Dados(Configuracoes.Config.ConfigUsuarioNome) 'Operador
            strUPDATE += "," & FuncoesDados.Formata_Numerico_Dados(txtTerminal.Text) 'Nº Terminal
            strUPDATE += "," & FuncoesDados.Formata_Texto_Dados(cbPontoProducao.Text) 'Local Produção
            strUPDATE += "," & FuncoesDados.Formata_Numerico_Dados(cbEstoque.SelectedValue) 'Código Estoque

            ' The duplicate check runs again only when terminal or production point differs
            ' from the values SelecionaRegistro loaded. An unchanged record is saved without the
            ' check.
            If cbPontoProducao.Text <> _pontoProducaoOriginal Or txtTerminal.Text <> _numeroTerminalOriginal Then
                If VerificaRepetido(txtTerminal.Text, cbPontoProducao.Text, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) = False Then txtTerminal.Focus() : Exit Function
            End If

            ' Writes through FuncoesDados.ConexaoFuncoesDados, while the insert and delete pass
            ' Config.ConexaoDados.
            If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, strUPDATE, Config.TemWEB) = False Then Return False
            Return True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region
#Region "Seleção de registro"

    ''' <summary>
    ''' Clears the fields first, so an empty result or a failure leaves the form blank. It then asks
    ''' the procedure for the record by Contador and store, with the Maximo flag, and copies the
    ''' columns into the fields. It returns True once the dataset has been read, even with no rows,
    ''' and the Finally block restores the cursor on every path.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Contador As String, Optional ByVal Maximo As Boolean = False) As Boolean
        SelecionaRegistro = False
        Cursor.Current = Cursors.WaitCursor
        Try
            Dim strSELECT As String
            Dim ds As DataSet
            Dim intContador As Integer
            Try
                LimpaCampos()
                strSELECT = "Execute Estoque_Terminais_Seleciona_Registro "
                strSELECT += FuncoesDados.Formata_Numerico_Dados(Contador) 'Contador
                strSELECT += "," & FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) 'LOJA
                strSELECT += "," & FuncoesDados.Formata_Booelano_Dados(Maximo)
                ds = CType(FuncoesDados.ComCLS.RetornaDataSet(FuncoesDados.ConexaoFuncoesDados, strSELECT, Config.TemWEB, True), DataSet)
                ' Each pass reads row 0, so when the procedure returns several rows the fields
                ' hold the first row's values.
                For intContador = 0 To ds.Tables(0).Rows.Count - 1
                    If IsDBNull(ds.Tables(0).Rows(0).Item("Contador")) = False Then txtContador.Text = ds.Tables(0).Rows(0).Item("Contador")
                    If IsDBNull(ds.Tables(0).Rows(0).Item("Operador")) = False Then txtOperador.Text = ds.Tables(0).Rows(0).Item("Operador")
                    'data
                    If IsDBNull(ds.Tables(0).Rows(0).Item("Data Atualização")) = False Then
                        ' A stored value equal to the placeholder literal shows as blank. Any
                        ' other value is converted to Date, formatted as a short date, cut to at
                        ' most 11 characters and trimmed.
                        If ds.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                            txtDataAtualizacao.Text = ""
                        Else
                            txtDataAtualizacao.Text = Trim(CType(Mid(CType(ds.Tables(0).Rows(0).Item("Data Atualização"), Date).ToShortDateString, 1, 11), String))
                        End If
                    End If

                    ' The original is taken from the textbox after assignment, so UpdateRegistro
                    ' compares against the text exactly as the control holds it.
                    If IsDBNull(ds.Tables(0).Rows(0).Item("Terminal")) = False Then txtTerminal.Text = ds.Tables(0).Rows(0).Item("Terminal") : _numeroTerminalOriginal = txtTerminal.Text

                    If IsDBNull(ds.Tables(0).Rows(0).Item("Local Produção")) = False Then cbPontoProducao.Text = ds.Tables(0).Rows(0).Item("Local Produção") : _pontoProducaoOriginal = cbPontoProducao.Text

                    ' The stock is selected by its display name through Text, not by code.
                    If IsDBNull(ds.Tables(0).Rows(0).Item("Nome Estoque")) = False Then cbEstoque.Text = ds.Tables(0).Rows(0).Item("Nome Estoque") : _estoqueAuxiliarOriginal = cbEstoque.Text

                Next intContador
                SelecionaRegistro = True
            Catch ex As Exception
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function
#End Region
#End Region
#Region "MENU-OPERAÇÕES -ROTINAS"
    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    'botao inserir novo
    Private Function BotaoInserir() As Boolean
        ' Works in two steps. A call in browse mode only starts insert mode and returns False. A
        ' call in insert mode validates, inserts and asks whether to continue. A failed validation
        ' or insert returns False and keeps insert mode with the typed values intact.
        BotaoInserir = False
        Try

            If VariavelGravacao = True Then

                If VerificaCamposObrigatorio() = False Then Return False


                If InserirRegistro() = False Then Return False
                ' Lets pending window messages run so the form repaints before the confirmation
                ' dialog opens.
                System.Windows.Forms.Application.DoEvents()

                ' Yes stays in insert mode with blank fields and a refreshed grid, or an emptied
                ' grid in web mode. Any other answer finishes through FinalizaGravacao.
                If FuncoesDados.MontaMsgBox("Deseja cadastrar mais fichas?", 4, Config.paf_nome) = MsgBoxResult.Yes Then

                    LimpaCampos()
                    If Config.TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtTerminal.Focus()
                    Return True
                Else

                    FinalizaGravacao()
                    Return True
                End If

            Else
                ' Only starts insert mode; the function value stays False on this path.
                IniciaGravacao()
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks terminal, then production point, then stock. It stops at the first empty one, shows
    ''' its message and focuses that control, so only one problem is reported per attempt.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        Try
            If txtTerminal.Text = "" Then FuncoesDados.MontaMsgBox("Formato inválido: Terminal em branco!", 2, Config.paf_nome) : txtTerminal.Focus() : Exit Function

            If cbPontoProducao.Text = "" Then FuncoesDados.MontaMsgBox("Formato inválido: Ponto produção em branco!", 2, Config.paf_nome) : cbPontoProducao.Focus() : Exit Function

            If cbEstoque.Text = "" Then FuncoesDados.MontaMsgBox("Formato inválido: Estoque em branco!", 2, Config.paf_nome) : cbEstoque.Focus() : Exit Function

            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    'botao cancelar
    Private Sub BotaoCancela()
        ' Discards a pending insert. It restores browse mode, then reloads the record of the first
        ' selected grid row, which also updates Row. In web mode with an emptied grid, RowCount is
        ' 0 and the fields stay blank.
        Try
            'FINALIZAÇÃO DE BOTÕES POWER BUTTONs
            VariavelGravacao = False
            'BOTÕES MENU
            HabilitaBotoesToolBar()

            LimpaCampos()

            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                Dim Contador As Object
                Contador = GridView2.GetRowCellDisplayText(Row, "Contador")
                SelecionaRegistro(Contador)
            End If
            txtBuscaRapida.Focus()

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Saving needs a loaded record (a non-empty txtContador), the Gravar permission, valid fields
    ''' and a confirmation. After the update the record and grid are reloaded, and the reload
    ''' refocuses Row. In web mode the fields and grid are cleared instead.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Try
            If txtContador.Text = "" Then FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome) : Exit Function
            If Gravar = False Then FuncoesDados.MontaMsgBox("Acesso negado!", 3, Config.paf_nome) : Exit Function

            If VerificaCamposObrigatorio() = False Then Return False

            ' Only an explicit No cancels; any other dialog result goes on to the update.
            If FuncoesDados.MontaMsgBox("Gravar esta ficha?", 4, Config.paf_nome) = MsgBoxResult.No Then Exit Function

            If UpdateRegistro() = False Then Return False
            If Config.TemWEB = False Then
                SelecionaRegistro(txtContador.Text)
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If

            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Deleting needs a loaded record, the Excluir permission and a confirmation that is not No.
    ''' The record is then removed by Contador and store, and the fields move to a neighbouring grid
    ''' row.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        Try
            Dim Contador As Object

            If txtContador.Text = "" Then FuncoesDados.MontaMsgBox("Nenhum registro selecionado!", 2, Config.paf_nome) : Exit Function
            If Excluir = False Then FuncoesDados.MontaMsgBox("Acesso negado!", 3, Config.paf_nome) : Exit Function

            ' As with saving, only a No result stops the delete.
            If FuncoesDados.MontaMsgBox("Excluir registro?", 5, Config.paf_nome) = MsgBoxResult.No Then Exit Function

            Dim strDELETE As String = ""
            strDELETE += "Execute Estoque_Terminais_Delete "
            strDELETE += FuncoesDados.Formata_Numerico_Dados(txtContador.Text)
            strDELETE += "," & FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) 'Loja

            If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, strDELETE, Config.TemWEB) = False Then Return False

            If Config.TemWEB = False Then
                If ModoCarregamentoGrade() = False Then Return False

                If GridView2.RowCount <> 0 Then
                    ' Row still holds the handle of the deleted row, which after the reload shows
                    ' the record that moved up into its place. If that handle is now past the end,
                    ' the last row is used. For example, deleting handle 4 of five rows leaves
                    ' four rows, handle 4 reads empty, and Row becomes 3.
                    Contador = GridView2.GetRowCellDisplayText(Row, "Contador")
                    If Contador = "" Then
                        Row = GridView2.RowCount - 1
                        Contador = GridView2.GetRowCellDisplayText(Row, "Contador")
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(Contador)
                Else
                    ' Nothing is left in the grid, so the fields are cleared.
                    LimpaCampos()
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            txtBuscaRapida.Focus()
            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closing is refused while an insert is open. Otherwise the form closes only after the user
    ''' answers Yes.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If VariavelGravacao = False Then
                If FuncoesDados.MontaMsgBox("Deseja encerrar a tela?", 4, Config.paf_nome) = MsgBoxResult.Yes Then Me.Close()
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region
#Region "Campo de Busca Rapida"
    ''' <summary>
    ''' Enter in the search box runs the filter; e.Handled stays False, so the key continues to
    ''' other handlers.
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
    ''' Clearing the search text first makes ModoCarregamentoGrade do a full reload instead of
    ''' re-running the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If ModoCarregamentoGrade() = False Then Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An empty search is rejected. Criterion 0 calls the numeric procedure with the text as a
    ''' number. Every other criterion calls the text procedure with the text wrapped in % signs, so
    ''' "ab" is sent as "%ab%". Both pass the criterion's display text and the store. The filter
    ''' does not reselect a record.
    ''' </summary>
    Private Sub FiltraGrade()
        Try
            If txtBuscaRapida.Text = "" Then FuncoesDados.MontaMsgBox("Use algum critério!", 2, Config.paf_nome) : txtBuscaRapida.Focus() : Exit Sub
            Dim STRFiltra As String
            Select Case cBoxPesquisa.SelectedIndex

                Case 0
                    STRFiltra = "Execute Estoque_Terminais_Filtra_Grade_Numero " & _
                                FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                                FuncoesDados.Formata_Numerico_Dados(txtBuscaRapida.Text) & "," & _
                                FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
                Case Else
                    STRFiltra = "Execute Estoque_Terminais_Filtra_Grade_Texto " & _
                                FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                                FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%") & "," & _
                                FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
            End Select

            If FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, STRFiltra, Config.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os dados da lista!", 2, Config.paf_nome)
                Exit Sub
            Else
                ' An empty result is reported as information and focus returns to the search box
                ' for a new criterion.
                If GridView2.RowCount = 0 Then
                    FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                    txtBuscaRapida.Focus()
                    Exit Sub
                End If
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

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            SelecionaCriterio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search text on each criterion change so a value typed for one kind of search is
    ''' not reused by the other. Criterion 0 accepts numeric input of at most two characters; the
    ''' others accept up to 50 characters of plain text.
    ''' </summary>
    Private Sub SelecionaCriterio()
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.DoisDecimairPositivo
                    txtBuscaRapida.MaxLength = 2

                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Left arrow in the criterion combo sends focus back to the search box.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "Grade"
    ''' <summary>
    ''' Moves to the row after the first selected row and loads its record before moving focus. It
    ''' stops on an empty grid, on the last row, or when the next row has no Contador. For example,
    ''' with five rows and handle 4 selected, 4 + 1 equals RowCount, so nothing happens.
    ''' </summary>
    Private Sub ProximoRegistro()
        Try
            Dim Contrato As String

            If GridView2.RowCount = 0 Then Exit Sub

            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Sub
            Row = GridView2.GetSelectedRows(0)

            Contrato = GridView2.GetRowCellDisplayText(Row + 1, "Contador")
            If Contrato = "" Then Exit Sub

            SelecionaRegistro(Contrato)

            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ProximoRegistro: it stops on an empty grid or at the first row, otherwise it loads
    ''' the row above and then focuses it.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try
            'botao flecha para cima
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows(0) = 0 Then Exit Sub

            Row = GridView2.GetSelectedRows(0)

            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Contador"))

            GridView2.FocusedRowHandle = Row - 1
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the record of the focused row. Negative handles, which the grid uses for no row or for
    ''' group rows, are skipped.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub
            Dim Contador As String
            Contador = CType(GridView2.GetRowCellDisplayText(Row, "Contador"), String)
            SelecionaRegistro(Contador)
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub



#End Region
#Region "Tratamento de teclas"
    'botao click sobre a grade
    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        ' Clicks are ignored during an insert so they cannot overwrite the values being typed.
        Try
            If VariavelGravacao = False Then SelecionaLinhaGrid()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on KeyUp, after the grid has already moved focus, so the newly focused row is the one
    ''' loaded. Enter also moves to the terminal field for editing. Arrow and page keys reload the
    ''' row only outside web mode, and every key is ignored during an insert.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = True Then Exit Sub
            If Config.TemWEB = True Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    txtTerminal.Focus()
                    e.Handled = False
                End If
            Else
                'Não é WEB
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    txtTerminal.Focus()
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
    ''' PageDown and PageUp step through records and Escape asks to close. All three work only
    ''' outside insert mode.
    ''' </summary>
    Private Sub FRM_Cadastro_Fornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If
            If e.KeyCode = Keys.Escape And VariavelGravacao = False Then FechaTela() : e.Handled = False

        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkMalaDireta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkContaCaixa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                If VariavelGravacao = True Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' On the first paint, focus goes to the search box in web mode or when the grid has data.
    ''' Otherwise it goes to the terminal field, matching the insert mode that PageLoad starts on an
    ''' empty table.
    ''' </summary>
    Private Sub FRM_Cadastro_Contas_Financeiras_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If AberturaTela = True Then
                If Config.TemWEB = True Then
                    txtBuscaRapida.Focus()
                ElseIf GridView2.DataRowCount > 0 Then
                    txtBuscaRapida.Focus()
                Else
                    txtTerminal.Focus()
                End If
            End If
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the lookup succeeds and the procedure's Contador value converts to 0
    ''' or less. A positive value means the terminal and production point already exist in this
    ''' store, which shows a message and returns False. A failed lookup also returns False, with no
    ''' message here.
    ''' </summary>
    Private Function VerificaRepetido(ByVal Terminal As String, ByVal PontoProducao As String, ByVal Loja As String) As Boolean
        VerificaRepetido = False
        Try

            Dim strSql As String
            strSql = "Execute Estoque_Terminais_Verifica_Repetido "
            'TERMINAL
            strSql += FuncoesDados.Formata_Numerico_Dados(Terminal)
            'Ponto de Produção
            strSql += "," & FuncoesDados.Formata_Texto_Dados(PontoProducao)
            'Loja
            strSql += "," & FuncoesDados.Formata_Numerico_Dados(Loja)

            'CÓDIGO
            If FuncoesDados.ComCLS.ProcuraCampoBD("Contador", "", Config.ConexaoDados, strSql, Config.TemWEB) = False Then Exit Function
            If FuncoesDados.CDblMister(FuncoesDados.ComCLS.Retorno1) > 0 Then FuncoesDados.MontaMsgBox("Terminal " & Terminal & " com ponto de produção " & PontoProducao & " já cadastrado!", 2, Config.paf_nome) : Exit Function

            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enter in the production point combo moves to the next control; Handled=True keeps the Enter
    ''' itself from reaching the combo.
    ''' </summary>
    Private Sub cbPontoProducao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPontoProducao.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The stock combo is the last field, so Enter there submits: it confirms the insert in insert
    ''' mode and saves the loaded record otherwise.
    ''' </summary>
    Private Sub cbEstoque_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbEstoque.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If VariavelGravacao = True Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region
#Region "Menu 2005"
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' Closing goes through FechaTela, so the insert-mode guard and the confirmation also
            ' apply to the toolbar.
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            ' Record navigation from the toolbar is blocked while an insert is open.
            If VariavelGravacao = True Then Exit Sub
            ProximoRegistro()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If VariavelGravacao = True Then Exit Sub
            AnteriorRegistro()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            ' The same button starts an insert and, once its caption has changed, confirms it;
            ' BotaoInserir tells the two apart through VariavelGravacao.
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            ' DesabilitaBotoesToolBar enables Cancel only in insert mode.
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            ' Save and Delete are enabled only in browse mode.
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

    'botao busca
    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            ' Moves focus to the search box so a filter can be typed.
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
