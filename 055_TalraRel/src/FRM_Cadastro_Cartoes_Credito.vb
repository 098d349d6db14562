' Maintains the credit card records of the current store (UsarCLS.ConfigLoja) on a DevExpress grid
' form, with one editing panel that is filled from, and saved back to, stored procedures. Each
' procedure is called as an "Execute" string built from Formata_* helpers and run through
' FuncoesDados.UsarCLS. The form has two modes, held in VariavelGravacao: browsing, where grid
' clicks, keys and the Anterior/Proximo buttons load a record into the panel, and inserting, where
' the panel holds a new record until it is saved or cancelled. Row keeps the grid row handle
' between calls, and GUID carries the key of a new record from InserirRegistro to
' FinalizaGravacao. When UsarCLS.TemWEB is set, the grid is never loaded and is emptied after each
' change.
#Region " Imports "

Imports System
Imports System.Data
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports Stimulsoft.Controls
Imports FuncoesDados

#End Region

''' <summary>
''' Each toolbar and keyboard action goes through the Botao* functions. Each of these checks the
''' mode, the permission flags and the field rules before running SQL, and then reloads the grid so
''' the panel and the list stay in step.
''' </summary>
Public Class FRM_Cadastro_Cartoes_Credito

#Region " Variables "

    ' variavel para indicar permissao total
    Public Inserir As Boolean
    ''' <summary>
    ''' Like Inserir, this defaults to False, so saving is refused with "Acesso negado!" until the
    ''' flag is set from outside the form.
    ''' </summary>
    Public Gravar As Boolean
    ''' <summary>
    ''' Checked only by BotaoExcluir; while it is False, deletion is refused.
    ''' </summary>
    Public Excluir As Boolean

    'variavel de status para verificar se está no modo de gravação ou consulta
    Private VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Grid row handle, kept as a Double and converted with CInt wherever it is used. BotaoExcluir
    ''' reads it again after the grid is reloaded, so it must still hold the handle that was last
    ''' selected.
    ''' </summary>
    Private Row As Double
    ''' <summary>
    ''' Key generated by InserirRegistro for the newest record. FinalizaGravacao uses it to reload
    ''' that record, because its numeric code is not known until the database has assigned it.
    ''' </summary>
    Private GUID As String
    'VARIAVEL PARA CARREGAR A TELA
    Private AberturaTela As Boolean = True
#End Region

#Region " Construtor "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

#Region " Page Load & General Routines "

    ''' <summary>
    ''' If PageLoad returns False, the form closes before it is shown. PageLoad also returns False
    ''' when it catches an exception.
    ''' </summary>
    Private Sub FRM_Cadastro_Cartoes_Credito_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If (Not PageLoad()) Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Métodos "

    ''' <summary>
    ''' Sets up the error context, clears the panel and selects search option 1, the text search.
    ''' Outside web mode it loads the grid and shows the first selected row. If the grid has no data
    ''' rows, it goes straight into insert mode. It returns False only when the grid fails to load
    ''' or an exception occurs.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        FuncoesDados.UsarCLS.RotinaErro = "PageLoad1"
        Try
            FuncoesDados.UsarCLS.FormularioProgramaErro = "Cadastro de Cartoes de Credito"
            FuncoesDados.UsarCLS.ExeProgramaErro = "Mister Chef Principal"
            ' inicia limpando campos
            LimpaCampos()
            VariavelGravacao = False
            cBoxPesquisa.SelectedIndex = 1
            If (Not FuncoesDados.UsarCLS.TemWEB) Then
                btRestaurar.Visible = True
                ' carrega a grade
                If (Not ModoCarregamentoGrade()) Then
                    PageLoad = False
                    Exit Function
                End If
                'Seleciona o registro
                If GridView2.RowCount <> 0 Then
                    Row = GridView2.GetSelectedRows()(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(CInt(Row), "Código Cartão"), False)
                End If
                If GridView2.DataRowCount = 0 Then
                    ' Load=True suppresses the "Acesso negado!" message, so a user without Inserir
                    ' permission simply sees an empty panel instead of an error while the form
                    ' opens.
                    IniciaGravacao(True)
                End If
            End If
            PageLoad = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' If the quick-search box has text, the current filter is applied again instead of the full
    ''' list. This keeps a filtered view after a save or a delete, and it returns True whatever
    ''' FiltraGrade found. Otherwise it loads every card of the store.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        FuncoesDados.UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Try
            'VERIFICA SE FOI REALIZADO FILTRO
            If (txtBuscaRapida.Text <> "") Then
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If
            If Not FuncoesDados.CarregaGridTotalLocal(FuncoesDados.UsarCLS.ConexaoDados, Me.GridControl2, "Execute Cartoes_Credito_Carrega_Grade " + _
                                            Formata_Numerico_Dados(UsarCLS.ConfigLoja), FuncoesDados.UsarCLS.TemWEB) Then
                ModoCarregamentoGrade = False
                Exit Function
            End If
            ModoCarregamentoGrade = True

            ' With no rows there is nothing to focus in the grid, so the cursor goes to the search
            ' box. This Exit Function also skips the row-restoring block below.
            If GridView2.RowCount = 0 Then
                Me.txtBuscaRapida.Focus()
                Exit Function
            End If
            Me.GridControl2.Visible = True
            Me.GridControl2.Focus()
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
        ' Reached only when the grid has rows or when an exception was caught. It puts focus back
        ' on the remembered handle, and if that handle is out of range the error is ignored.
        Try
            GridView2.FocusedRowHandle = CInt(Row)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Switches the toolbar into insert mode. The "Novo" item now reads "Gravar Nova Ficha" and
    ''' saves the new record through BotaoInserir. Cancel gets F4, and Gravar and Excluir are
    ''' disabled with their shortcuts removed, so an existing record can't be changed mid-insert.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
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
    ''' The reverse of DesabilitaBotoesToolBar: Gravar gets F5, Excluir gets F6 and Cancel is
    ''' disabled. BotaoCancela and FinalizaGravacao call it when they leave insert mode.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        Try
            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Shortcut.None
            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5
            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Shortcut.F6
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Enters insert mode only when Inserir is True. It switches the toolbar, clears the panel and
    ''' puts the cursor in the card name field.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Not Inserir Then
                If Load = False Then
                    MontaMsgBox("Acesso negado!", 3, FuncoesDados.UsarCLS.paf_nome)
                End If
                Exit Sub
            End If
            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            LimpaCampos()
            LimpaeFoco(txtNomeCartao, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode after a save. It reloads the new record by its GUID, which also fills
    ''' lblCodigoCartao with the database code. It then reloads the grid and scans the rows for that
    ''' code so the new record is highlighted.
    ''' </summary>
    Private Sub FinalizaGravacao()
        Dim I As Integer
        FuncoesDados.UsarCLS.RotinaErro = "FinalizaGravacao"
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            SelecionaRegistro(GUID, True)
            FuncoesDados.UsarCLS.RotinaErro = "FinalizaGravacao2"
            ' In web mode there is no list to refresh, so the grid is emptied and the panel keeps
            ' the record that was just reloaded.
            If FuncoesDados.UsarCLS.TemWEB Then
                Me.GridControl2.DataSource = Nothing
                Exit Sub
            End If
            If ModoCarregamentoGrade() = False Then
                Exit Sub
            End If
            If GridView2.RowCount <> 0 Then
                ' Linear search over the displayed rows. For example, if the new code is 12 and it
                ' appears in row 3, rows 0 to 2 are compared and focus stops on row 3.
                For I = 0 To (GridView2.RowCount - 1)
                    If GridView2.GetRowCellDisplayText(I, "Código Cartão") = Me.lblCodigoCartao.Text Then
                        GridView2.FocusedRowHandle = I
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ' rotina que insere um novo registro
    Private Function InserirRegistro() As Boolean
        Dim StSql As String
        InserirRegistro = False
        FuncoesDados.UsarCLS.RotinaErro = "InserirRegistro1"
        Try
            ' A fresh GUID is created for every attempt, so the field always holds the key of the
            ' last insert that was tried.
            GUID = System.Guid.NewGuid.ToString

            StSql = "Execute Cartoes_Credito_Inserir_Registro "
            StSql = StSql & Formata_Texto_Dados(GUID)
            StSql = StSql & "," & Formata_Texto_Dados(txtNomeCartao.Text)
            StSql = StSql & "," & Formata_Texto_Dados(FuncoesDados.UsarCLS.ConfigUsuarioNome)
            StSql = StSql & "," & Formata_Numerico_Dados(txtNDias.Text)
            StSql = StSql & "," & Formata_Numerico_Dados(txtDescontoOperadora.Text)
            StSql = StSql & "," & Formata_Booelano_Dados(chkDataBaseada.Checked)
            StSql = StSql & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            StSql = StSql & "," & Formata_Texto_Dados(cbTipoCartao.Text)

            'Execute a inserção de registro
            If FuncoesDados.UsarCLS.InserirAtualizaRegistro(FuncoesDados.UsarCLS.ConexaoDados, StSql, FuncoesDados.UsarCLS.TemWEB) = False Then
                InserirRegistro = False
                Exit Function
            End If
            'Função Executada com sucesso
            InserirRegistro = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ' rotina que atualiza o registro
    Private Function UpdateRegistro() As Boolean
        Dim StSql As String
        UpdateRegistro = False
        FuncoesDados.UsarCLS.RotinaErro = "UpdateRegistro1"
        Try
            'Montar string do SQL
            StSql = "Execute Cartoes_Credito_Update_Registro "
            StSql = StSql & Formata_Texto_Dados(txtNomeCartao.Text)
            ' The time of the update is taken on the client with Now, not in the database.
            StSql = StSql & "," & Formata_Data_Dados_ST(CStr(Now))
            StSql = StSql & "," & Formata_Texto_Dados(FuncoesDados.UsarCLS.ConfigUsuarioNome)
            StSql = StSql & "," & Formata_Numerico_Dados(txtNDias.Text)
            StSql = StSql & "," & Formata_Numerico_Dados(txtDescontoOperadora.Text)
            StSql = StSql & "," & Formata_Booelano_Dados(chkDataBaseada.Checked)
            StSql = StSql & "," & Formata_Numerico_Dados(lblCodigoCartao.Text)
            StSql = StSql & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            StSql = StSql & "," & Formata_Texto_Dados(cbTipoCartao.Text)

            'Execute a atualização de registro
            If FuncoesDados.UsarCLS.InserirAtualizaRegistro(FuncoesDados.UsarCLS.ConexaoDados, StSql, FuncoesDados.UsarCLS.TemWEB) = False Then
                UpdateRegistro = False
                Exit Function
            End If
            'Função Executada com sucesso
            UpdateRegistro = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ' rotina de consulta e exibição de um registro
    Private Function SelecionaRegistro(ByVal Codigo As String, _
                    ByVal TemGUID As Boolean) As Boolean
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False
        Dim rsReg As DataSet
        Dim I As Integer
        Dim StSql As String
        Try
            LimpaCampos()
            If TemGUID Then
                StSql = "Execute Cartoes_Credito_Seleciona_Registro_GUID " + Formata_Texto_Dados(Codigo) + "," + Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            Else
                StSql = "Execute Cartoes_Credito_Seleciona_Registro " + Formata_Numerico_Dados(Codigo) + "," + Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            End If
            ' Unlike the other calls, this query runs on FuncoesDados.ConexaoFuncoesDados rather
            ' than UsarCLS.ConexaoDados.
            rsReg = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.ConexaoFuncoesDados, StSql, FuncoesDados.UsarCLS.TemWEB)
            For I = 0 To (rsReg.Tables(0).Rows.Count - 1)

                ' preenche os dados
                If Not IsDBNull(rsReg.Tables(0).Rows(0).Item("Código Cartão")) Then
                    lblCodigoCartao.Text = Convert.ToString(rsReg.Tables(0).Rows(0).Item("Código Cartão"))
                End If

                If Not IsDBNull(rsReg.Tables(0).Rows(0).Item("Operador")) Then
                    txtOperador.Text = Convert.ToString(rsReg.Tables(0).Rows(0).Item("Operador"))
                End If

                If Not IsDBNull(rsReg.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' A stored date equal to 01/01/1900 is shown as an empty field. Any other
                    ' value is cut to its short date form and trimmed.
                    If rsReg.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        Me.txtDataAtualizacao.Text = ""
                    Else
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(rsReg.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If

                If Not IsDBNull(rsReg.Tables(0).Rows(0).Item("Fechar Data Caixa")) Then
                    ' The column is read as text and then converted with CBool, so a stored "True"
                    ' or "1" checks the box.
                    chkDataBaseada.Checked = CBool(Convert.ToString(rsReg.Tables(0).Rows(0).Item("Fechar Data Caixa")))
                End If

                If Not IsDBNull(rsReg.Tables(0).Rows(0).Item("Nome Cartão")) Then
                    txtNomeCartao.Text = Convert.ToString(rsReg.Tables(0).Rows(0).Item("Nome Cartão"))
                End If

                If Not IsDBNull(rsReg.Tables(0).Rows(0).Item("No Dias")) Then
                    txtNDias.Text = Convert.ToString(rsReg.Tables(0).Rows(0).Item("No Dias"))
                End If

                If Not IsDBNull(rsReg.Tables(0).Rows(0).Item("Desconto")) Then
                    ' Shown with two decimals, so a stored 3.5 appears as 3.50, with the decimal
                    ' separator of the current culture.
                    txtDescontoOperadora.Text = FormatNumber(Convert.ToString(rsReg.Tables(0).Rows(0).Item("Desconto")), 2)
                End If

                If Not IsDBNull(rsReg.Tables(0).Rows(0).Item("Tipo Cartão")) Then
                    cbTipoCartao.Text = Convert.ToString(rsReg.Tables(0).Rows(0).Item("Tipo Cartão"))
                End If

            Next
            SelecionaRegistro = True
            Exit Function
        Catch excecao As System.Exception
            FuncoesDados.UsarCLS.MontaMsgErro(excecao.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(excecao.Message)
        Finally
            ' Restores the cursor on every exit path, including the early Exit Function and caught
            ' errors.
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ' rotina que limpa todos os campos
    Private Sub LimpaCampos()
        Try
            lblCodigoCartao.Text = ""
            txtOperador.Text = FuncoesDados.UsarCLS.ConfigUsuarioNome
            txtDataAtualizacao.Text = ""
            chkDataBaseada.Checked = False
            txtNomeCartao.Text = ""
            txtNDias.Text = CStr(0)
            cbTipoCartao.Text = "CRÉDITO"
            txtDescontoOperadora.Text = FormatNumber(0, 2)
        Catch ex As Exception

        End Try
    End Sub

    ' rotina que verifica se todos os campos obrigatorios foram preenchidos
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        FuncoesDados.UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"
        Try
            ' nome do cartao não poder ter campo em branco
            If Trim(txtNomeCartao.Text) = "" Then
                MsgBox("Formato inválido: Nome do Cartão em branco!", 48, FuncoesDados.UsarCLS.paf_nome)
                txtNomeCartao.Focus()
                Exit Function
            End If

            If Me.txtNDias.Text = "" Then
                MsgBox("Formato inválido: Nº de Dias em branco!", 48, FuncoesDados.UsarCLS.paf_nome)
                txtNDias.Focus()
                Exit Function
            End If

            If Me.txtDescontoOperadora.Text = "" Then
                MsgBox("Formato inválido: Desconto em branco!", 48, FuncoesDados.UsarCLS.paf_nome)
                txtDescontoOperadora.Focus()
                Exit Function
            End If

            VerificaCamposObrigatorio = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The same toolbar item has two roles. In browse mode it only starts insert mode. In insert
    ''' mode it checks the discount, checks the required fields, inserts the record and asks whether
    ''' more records will be added.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        FuncoesDados.UsarCLS.RotinaErro = "BotaoInserir1"
        Try
            If VariavelGravacao Then
                ' The value is compared with "99,99" parsed by the same helper. For example, 99,99
                ' passes, while 100 is refused and the field is cleared and focused.
                If FuncoesDados.C_dblCampo(txtDescontoOperadora.Text) > FuncoesDados.C_dblCampo("99,99") Then
                    MsgBox("O valor do desconto não pode ser maior que 99,99% !", 48, FuncoesDados.UsarCLS.paf_nome)
                    LimpaeFoco(txtDescontoOperadora, False)
                    BotaoInserir = False
                    Exit Function
                End If
                ' verifica se todos os campos obrigatórios foram preenchidos
                If VerificaCamposObrigatorio() = False Then
                    BotaoInserir = False
                    Exit Function
                End If
                ' grava o registro
                If InserirRegistro() = False Then
                    BotaoInserir = False
                    Exit Function
                End If
                ' pergunta se deseja cadastrar mais valores
                System.Windows.Forms.Application.DoEvents()
                ' A result of 6, the value MsgBox uses for Yes, keeps insert mode on. The panel is
                ' cleared and the list refreshed for the next entry. Any other answer ends insert
                ' mode through FinalizaGravacao.
                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, FuncoesDados.UsarCLS.paf_nome) = 6 Then
                    ' inicializa a variavel
                    LimpaCampos()
                    If FuncoesDados.UsarCLS.TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    'Foca no primeiro campo
                    Me.txtNomeCartao.Focus()
                Else
                    FinalizaGravacao()
                    Me.txtBuscaRapida.Focus()
                End If
            Else
                IniciaGravacao(False)
            End If
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Leaves insert mode without saving and reloads the record of the grid's selected row. If the
    ''' grid is empty, the panel stays cleared.
    ''' </summary>
    Private Function BotaoCancela() As Boolean
        Dim StRtn As Object
        BotaoCancela = False
        FuncoesDados.UsarCLS.RotinaErro = "BotaoCancela1"
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()
            ' seleciona o registro
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows()(0)
                StRtn = GridView2.GetRowCellDisplayText(CInt(Row), "Código Cartão")
                SelecionaRegistro(CStr(StRtn), False)
            End If
            Me.txtBuscaRapida.Focus()
            BotaoCancela = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves changes to the loaded record. It requires a loaded code, Gravar permission, a discount
    ''' of at most 100, the required fields and a confirmation. A 7 (No) from the confirmation
    ''' aborts. After the update the list is refreshed, or in web mode the panel and grid are
    ''' cleared.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        FuncoesDados.UsarCLS.RotinaErro = "BotaoGravar"
        Try
            If lblCodigoCartao.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            If Not Gravar Then
                MontaMsgBox("Acesso negado!", 3, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If
            If FuncoesDados.C_dblCampo(txtDescontoOperadora.Text) > FuncoesDados.CDbl2("100") Then
                MsgBox("O valor do desconto não pode ser maior que 100% !", 48, FuncoesDados.UsarCLS.paf_nome)
                LimpaeFoco(txtDescontoOperadora, False)
                BotaoGravar = False
                Exit Function
            End If
            If VerificaCamposObrigatorio() = False Then ' verifica se todos os campos foram preenchidos
                BotaoGravar = False
                Exit Function
            End If
            System.Windows.Forms.Application.DoEvents()
            If MontaMsgBox("Gravar esta ficha?", 4, FuncoesDados.UsarCLS.paf_nome) = 7 Then
                BotaoGravar = False
                Exit Function
            End If
            If UpdateRegistro() = False Then ' atualiza o registro
                BotaoGravar = False
                Exit Function
            End If
            If FuncoesDados.UsarCLS.TemWEB = False Then
                ModoCarregamentoGrade()
            Else
                ' inicializa os dados
                LimpaCampos()
                Me.GridControl2.DataSource = Nothing
            End If

            Me.txtBuscaRapida.Focus()
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the loaded record by its code and store after confirmation. Style 292 is Yes/No with
    ''' a question icon and the second button, No, as the default. After deletion it reloads the
    ''' list and shows the record now at the same row position.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim StRtn As Object
        BotaoExcluir = False
        FuncoesDados.UsarCLS.RotinaErro = "BotaoExcluir1"
        Dim StSql As String
        Try
            If Me.lblCodigoCartao.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If
            If Not Excluir Then
                MontaMsgBox("Acesso negado!", 3, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If
            If MsgBox("Deseja excluir o cartão:" + txtNomeCartao.Text + "?", 292, UsarCLS.paf_nome) = 7 Then
                BotaoExcluir = False
                Exit Function
            End If

            ' carrega a string de delecao
            StSql = "Execute Cartoes_Credito_Delete_Registro " + FuncoesDados.Formata_Numerico_Dados(lblCodigoCartao.Text) + "," + Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            If FuncoesDados.UsarCLS.DeletaRegistro(FuncoesDados.UsarCLS.ConexaoDados, StSql, FuncoesDados.UsarCLS.TemWEB) = False Then
                BotaoExcluir = False
                Exit Function
            End If
            ' carrega a grade
            If FuncoesDados.UsarCLS.TemWEB = False Then
                ModoCarregamentoGrade()
                If GridView2.RowCount <> 0 Then
                    ' Row still holds the handle of the deleted record. If that handle is now past
                    ' the end, the text is empty and the last row is used. For example, deleting
                    ' row 4 of 5 leaves 4 rows, so Row becomes 3.
                    StRtn = GridView2.GetRowCellDisplayText(CInt(Row), "Código Cartão")
                    If StRtn = "" Then
                        Row = (GridView2.RowCount - 1)
                        StRtn = GridView2.GetRowCellDisplayText(CInt(Row), "Código Cartão")
                        GridView2.FocusedRowHandle = CInt(Row)
                    End If
                    SelecionaRegistro(CStr(StRtn), False)
                Else
                    ' The list is empty after the delete, so only the panel defaults remain.
                    LimpaCampos()
                End If
            Else
                ' inicializa os dados
                Me.GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closing is blocked while insert mode is on, so an unsaved new record is not lost without the
    ''' user noticing. In browse mode the user is asked to confirm.
    ''' </summary>
    Private Sub FechaTela()
        'Fecha a tela
        FuncoesDados.UsarCLS.RotinaErro = "FechaTela"
        Try
            If VariavelGravacao = False Then
                If MontaMsgBox("Deseja encerrar a tela?", 4, UsarCLS.paf_nome) = 6 Then
                    Me.Close()
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the next grid row, loads its record and then moves the focus. It does nothing on an
    ''' empty grid or on the last row. For example, with 3 rows and row 2 selected, 2 + 1 = 3 equals
    ''' RowCount, so it stops.
    ''' </summary>
    Private Sub ProximoRegistro()
        Dim StRtn As String
        FuncoesDados.UsarCLS.RotinaErro = "ProximoRegistro1"
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If (GridView2.GetSelectedRows()(0) + 1) = GridView2.RowCount Then Exit Sub
            Row = GridView2.GetSelectedRows()(0)
            StRtn = GridView2.GetRowCellDisplayText(CInt(Row + 1), "Código Cartão")
            ' An empty display text, for example on a group row, has no code to load, so the
            ' selection is left unchanged.
            If StRtn = "" Then Exit Sub
            SelecionaRegistro(StRtn, False)
            GridView2.FocusedRowHandle = CInt(Row + 1)
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The mirror of ProximoRegistro, stopping at row 0. It loads the record of the row above and
    ''' then focuses that row.
    ''' </summary>
    Private Sub AnteriorRegistro()
        FuncoesDados.UsarCLS.RotinaErro = "AnteriorRegistro1"
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) = 0 Then Exit Sub
            Row = GridView2.GetSelectedRows()(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(CInt(Row - 1), "Código Cartão"), False)
            GridView2.FocusedRowHandle = CInt(Row - 1)
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the record of the focused row. A negative handle means no data row is focused, such as
    ''' a group row, so nothing is loaded. The code is converted with CInt, and a non-numeric cell
    ''' raises an error that is silently ignored.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Dim StRtn As Integer
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub
            StRtn = CInt(GridView2.GetRowCellDisplayText(CInt(Row), "Código Cartão"))
            SelecionaRegistro(CStr(StRtn), False)
        Catch excecao As System.Exception
        End Try
    End Sub

#End Region

#Region " Buttons, textbox and Combobox "

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Navigation is ignored in insert mode so the new record being typed isn't overwritten.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If VariavelGravacao = False Then
                ProximoRegistro()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the quick-search box applies the filter.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The search text is cleared first so that ModoCarregamentoGrade loads the full list instead
    ''' of applying the old filter again.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If ModoCarregamentoGrade() = False Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", 16, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Filters the grid by the column chosen in cBoxPesquisa, whose text is passed to the procedure
    ''' as the criterion name. Options 0, 2 and 3 use the numeric procedure. Options 1 and 4 use the
    ''' text procedure with the value wrapped in %, so "visa" becomes "%visa%" and matches anywhere
    ''' in the field.
    ''' </summary>
    Private Sub FiltraGrade()
        FuncoesDados.UsarCLS.RotinaErro = "FiltraGrade1"
        Dim StSql As String
        Try
            If txtBuscaRapida.Text = "" Then
                MontaMsgBox("Use algum critério!", 2, FuncoesDados.UsarCLS.paf_nome)
                Me.txtBuscaRapida.Focus()
                Exit Sub
            End If
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 2, 3
                    StSql = "Execute Cartoes_Credito_Filtra_Grade_Numerico " + Formata_Texto_Dados(cBoxPesquisa.Text) + "," + Formata_Numerico_Dados(Me.txtBuscaRapida.Text) + "," + FuncoesDados.Formata_Numerico_Dados(UsarCLS.ConfigLoja)
                Case 1, 4
                    StSql = "Execute Cartoes_Credito_Filtra_Grade_Texto " + Formata_Texto_Dados(cBoxPesquisa.Text) + "," + Formata_Texto_Dados("%" + Me.txtBuscaRapida.Text + "%") + "," + FuncoesDados.Formata_Numerico_Dados(UsarCLS.ConfigLoja)

            End Select
            If (CarregaGridTotalLocal(FuncoesDados.UsarCLS.ConexaoDados, Me.GridControl2, StSql, FuncoesDados.UsarCLS.TemWEB) = False) Then
                MontaMsgBox("Erro ao carregar a lista!", 3, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            ' An empty result is reported, and the grid is left showing no rows.
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, FuncoesDados.UsarCLS.paf_nome)
                Me.txtBuscaRapida.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Changing the search column clears the old value and sets the input format. Options 1 and 4
    ''' take free text of up to 50 characters. Option 3 takes a value with two decimals and up to 6
    ''' characters. Options 0 and 2 take integers of up to 4 digits. These lengths must fit the
    ''' values that FiltraGrade sends to its procedures.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            ' limpar a caixa de texto do busca rápida
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 1, 4
                    ' CRITÉRIO ALFANUMÉRICO
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
                    txtBuscaRapida.MaxLength = 50
                Case 3
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasasDecimais
                    txtBuscaRapida.MaxLength = 6
                Case 0, 2
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
                    txtBuscaRapida.MaxLength = 4

            End Select
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Grid View "

    ''' <summary>
    ''' Works on KeyUp, so the grid has already moved its focus when the row is read. Enter loads
    ''' the row and jumps to the name field for editing. Arrow and page keys only load the row.
    ''' Nothing happens in insert mode.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    Me.txtNomeCartao.Focus()
                    e.Handled = False
                    Exit Sub
                End If
                FuncoesDados.UsarCLS.RotinaErro = "GridView2_KeyUp2"
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A click loads the clicked row, but only in browse mode.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Expands every group after the user regroups the grid, so data rows stay visible and can be
    ''' selected.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Menu "

    ''' <summary>
    ''' Starts insert mode or saves the new record, depending on VariavelGravacao.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            BotaoInserir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            BotaoGravar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Forms "

    ''' <summary>
    ''' PageDown and PageUp move through records in browse mode only. Escape is handled in both
    ''' modes, and FechaTela itself refuses to close during an insert.
    ''' </summary>
    Private Sub FRM_Cadastro_Cartoes_Credito_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If VariavelGravacao = False Then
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

    ''' <summary>
    ''' Enter on the checkbox moves to the next control. Setting Handled keeps the key from being
    ''' processed further.
    ''' </summary>
    Private Sub chkDataBaseada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkDataBaseada.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If cBoxPesquisa.SelectedIndex = 2 Then
                FiltraGrade()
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
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter passes the days field to PreencheComValorPadrao with "0" as the default value.
    ''' </summary>
    Private Sub txtNDias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNDias.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtNDias, "0")
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the last field acts as submit. It applies the "0,00" default, then saves a new
    ''' record in insert mode or saves the loaded record in browse mode.
    ''' </summary>
    Private Sub txtDescontoOperadora_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescontoOperadora.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtDescontoOperadora, "0,00")
                If VariavelGravacao = True Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkDataBaseada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDataBaseada.CheckedChanged

    End Sub

    Private Sub cbTipoCartao_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoCartao.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Enter on the card type box moves on to the next control, the same way as on the checkbox.
    ''' </summary>
    Private Sub cbTipoCartao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbTipoCartao.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the first focus on the first paint, because controls can't take focus before the form
    ''' is visible. With a loaded list, focus goes to the search box. With no rows, PageLoad has
    ''' already started insert mode, so focus goes to the name field.
    ''' </summary>
    Private Sub FRM_Cadastro_Cartoes_Credito_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If AberturaTela Then
                If FuncoesDados.UsarCLS.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtNomeCartao.Focus()
                    End If
                End If
            End If
            ' Cleared after the first paint so later repaints don't take focus away from the user.
            AberturaTela = False
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
