''' <summary>
''' A WinForms maintenance screen for CST records, each holding a code and a name. It lists them in
''' a DevExpress grid and edits them in detail fields, calling the CST_* stored procedures through
''' FuncoesDados for list, filter, select, insert, update and delete. The VariavelGravacao flag
''' switches the form between browsing and entering a new record. Navigation, grid clicks, closing
''' and the toolbar layout all depend on that flag. The shared Row field carries the current grid
''' row between the selection, navigation and delete routines. When UsarCLS.TemWEB is set, the grid
''' is never filled and the form works only through the detail fields.
''' </summary>
Public Class FRM_Cadastro_CST
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Permission flags that the caller must set before showing the form. They default to False, so
    ''' IniciaGravacao, BotaoGravar and BotaoExcluir refuse with "Acesso negado!" unless the
    ''' matching flag is turned on.
    ''' </summary>
    Public Inserir, Gravar, Excluir As Boolean
    ''' <summary>
    ''' True only while a new record is being typed. IniciaGravacao sets it, and FinalizaGravacao
    ''' and BotaoCancela clear it. While it is True, navigation, grid clicks and closing are
    ''' blocked, and the Novo button confirms the insert instead of starting one.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Grid row handle shared by the navigation, selection and delete routines.
    ''' ModoCarregamentoGrade refocuses it after a full reload, and BotaoExcluir reads it again
    ''' after the list is refreshed.
    ''' </summary>
    Dim Row As Double
    Dim GUID As String
    ''' <summary>
    ''' Stays True until the first Paint, so the initial focus choice runs only once.
    ''' </summary>
    Dim AberturaTela As Boolean = True

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Any False result from PageLoad closes the form right away. Exceptions raised here are
    ''' discarded without a message.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If Not PageLoad() Then
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when setup succeeds. In web mode the grid part is skipped, so the form opens
    ''' with empty fields and no list. A failed grid load returns False, which makes the Load
    ''' handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        ' Each routine writes its own name to UsarCLS.RotinaErro before doing any work. The error
        ' routines called in the Catch blocks are then invoked with this name already in place.
        FuncoesDados.UsarCLS.RotinaErro = "PageLoad1"

        Try
            '##############################################################
            'programa padrÆo
            '##############################################################
            FuncoesDados.UsarCLS.FormularioProgramaErro = "Cadastro de CST"
            FuncoesDados.UsarCLS.ExeProgramaErro = "SelleRio Principal"

            '##############################################################
            'inicio do programa
            '##############################################################
            LimpaCampos()
            VariavelGravacao = False
            ' Index 1 is the "contains" search mode, which FiltraGrade wraps in % signs. If the
            ' index actually changes, SelectedIndexChanged runs EscolheCriterio, which clears the
            ' search box and sets its length limit.
            cBoxPesquisa.SelectedIndex = 1

            If Not FuncoesDados.UsarCLS.TemWEB Then
                btRestaurar.Visible = True
                If Not ModoCarregamentoGrade() Then
                    PageLoad = False
                    Exit Function
                End If
                If GridView2.RowCount <> 0 Then

                    ' RowCount is non-zero here, so the first selected row is shown in the detail
                    ' fields. Its handle is also kept in Row.
                    Row = GridView2.GetSelectedRows()(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código CST"), False)

                End If
                ' An empty table starts insert mode right away. Load=True keeps the "Acesso
                ' negado!" box from appearing when Inserir is False; in that case the form simply
                ' stays in browse mode.
                If GridView2.DataRowCount = 0 Then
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
    ''' Refreshes the grid and returns True when the load succeeds, even when the list comes back
    ''' empty. When the quick-search box has text, it runs FiltraGrade instead of the full load, so
    ''' a refresh keeps the user's active filter.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False

        FuncoesDados.UsarCLS.RotinaErro = "ModoCarregamentoGrade1"

        Try

            ' This filter path returns before the focus restore at the end. After a filtered
            ' refresh, the focused row is whatever the new list defaults to.
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If

            If Not FuncoesDados.CarregaGridTotalLocal(FuncoesDados.UsarCLS.ConexaoDados, GridControl2, "Execute CST_Carrega_Grade", FuncoesDados.UsarCLS.TemWEB) Then
                ModoCarregamentoGrade = False
                Exit Function
            End If

            ' Success is set before the empty check, so an empty list still counts as a good load.
            ModoCarregamentoGrade = True

            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            GridControl2.Visible = True
            GridControl2.Focus()

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)

        End Try

        ' This block runs after a non-empty full load, or after the first block caught an error.
        ' Row may point past the end of a shorter list, and any error from that is ignored.
        Try

            GridView2.FocusedRowHandle = Row

        Catch

        End Try

    End Function

    ''' <summary>
    ''' Toolbar for insert mode. Novo is relabelled so the same button confirms the new record
    ''' through BotaoInserir. Cancel takes F4, while save and delete lose their shortcuts and are
    ''' disabled, so only confirm or cancel can leave the mode.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        FuncoesDados.UsarCLS.RotinaErro = "DesabilitaBotoesToolBar"

        Try

            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4
            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Shortcut.None
            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Shortcut.None

        Catch

        End Try

    End Function

    ''' <summary>
    ''' Toolbar for browse mode, the reverse of DesabilitaBotoesToolBar. Novo starts an insert
    ''' again, Cancel is off, save takes F5 and delete takes F6.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        FuncoesDados.UsarCLS.RotinaErro = "HabilitaBotoesToolBar"

        Try

            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Shortcut.None
            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5
            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Shortcut.F6

        Catch Ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(Ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(Ex.Message)

        End Try


    End Function

    ''' <summary>
    ''' Puts the form into insert mode if Inserir allows it. Load is True only for the automatic
    ''' call from PageLoad, which keeps the refusal silent.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        Try

            If Inserir = False Then
                If Load = False Then
                    FuncoesDados.MontaMsgBox("Acesso negado!", 3, FuncoesDados.UsarCLS.paf_nome)
                End If
                Exit Sub
            End If
            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            LimpaCampos()
            ' The code field is editable only in insert mode. In browse mode it stays read-only,
            ' because it is the key that UpdateRegistro and BotaoExcluir send to the procedures.
            txtCodigo.ReadOnly = False
            txtCodigo.Focus()

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Leaves insert mode after the last record of an entry session. It reloads that record from
    ''' the database, so operator and date come from the stored row, then refreshes the grid and
    ''' focuses the new record's row.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        FinalizaGravacao = False

        FuncoesDados.UsarCLS.RotinaErro = "FinalizaGravacao"

        Dim iPosicao As Integer

        Try

            VariavelGravacao = False
            HabilitaBotoesToolBar()

            txtCodigo.ReadOnly = True
            SelecionaRegistro(txtCodigo.Text, True)

            ' In web mode there is no list to refresh, so the grid is only emptied.
            If FuncoesDados.UsarCLS.TemWEB Then
                GridControl2.DataSource = Nothing
                Exit Function
            End If

            If Not ModoCarregamentoGrade() Then
                FinalizaGravacao = False
                Exit Function
            End If

            If GridView2.RowCount <> 0 Then

                ' Linear scan by display text. For example, if the code "10" sits at row 3, row 3
                ' is focused. If no row matches, for instance because an active filter excludes
                ' the new record, the focus is left as the reload set it.
                For iPosicao = 0 To GridView2.RowCount - 1 Step 1
                    If GridView2.GetRowCellDisplayText(iPosicao, "Código CST") = txtCodigo.Text Then
                        GridView2.FocusedRowHandle = iPosicao
                        Exit For
                    End If
                Next
            End If

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Builds one command text: the code, the name, the current time and the user name, each
    ''' through the FuncoesDados formatters. Executes it only when CST_Seleciona_Registro finds no
    ''' row with the same code. Returns True only after a successful insert; a duplicate clears and
    ''' refocuses the code field and returns False.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False

        FuncoesDados.UsarCLS.RotinaErro = "InserirRegistro1"

        Dim strSQL As String

        Try

            ' strSQL starts as Nothing, which VB treats as an empty string when concatenating, so
            ' the text begins with the procedure name.
            strSQL = strSQL & "Execute CST_Inserir_Registro "
            strSQL = strSQL & FuncoesDados.Formata_Texto_Dados(txtCodigo.Text)
            strSQL = strSQL & "," & FuncoesDados.Formata_Texto_Dados(txtNome.Text)
            strSQL = strSQL & "," & FuncoesDados.Formata_DataHora_Dados_ST(Now)
            strSQL = strSQL & "," & FuncoesDados.Formata_Texto_Dados(FuncoesDados.UsarCLS.ConfigUsuarioNome)


            If FuncoesDados.UsarCLS.VerificaCodigoRepetido(FuncoesDados.UsarCLS.ConexaoDados, "Código CST", "Execute CST_Seleciona_Registro " & FuncoesDados.Formata_Texto_Dados(txtCodigo.Text)) Then
                FuncoesDados.LimpaeFoco(txtCodigo, False)
                Exit Function

            End If

            If Not FuncoesDados.UsarCLS.InserirAtualizaRegistro(FuncoesDados.UsarCLS.ConexaoDados, strSQL, FuncoesDados.UsarCLS.TemWEB) Then
                InserirRegistro = False
                Exit Function
            End If

            InserirRegistro = True

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Same argument order as InserirRegistro, but without a duplicate check. The code names the
    ''' row to change, and it cannot be edited in browse mode.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False

        FuncoesDados.UsarCLS.RotinaErro = "UpdateRegistro1"

        Dim strSQL As String

        Try

            strSQL = strSQL & "Execute CST_Update_Registro "
            strSQL = strSQL & FuncoesDados.Formata_Texto_Dados(txtCodigo.Text)
            strSQL = strSQL & "," & FuncoesDados.Formata_Texto_Dados(txtNome.Text)
            strSQL = strSQL & "," & FuncoesDados.Formata_DataHora_Dados_ST(Now)
            strSQL = strSQL & "," & FuncoesDados.Formata_Texto_Dados(FuncoesDados.UsarCLS.ConfigUsuarioNome)


            If Not FuncoesDados.UsarCLS.InserirAtualizaRegistro(FuncoesDados.UsarCLS.ConexaoDados, strSQL, FuncoesDados.UsarCLS.TemWEB) Then
                UpdateRegistro = False
                Exit Function
            End If

            UpdateRegistro = True

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Fills the detail fields from CST_Seleciona_Registro for the given code. The fields are
    ''' cleared first, so an unknown code or an error leaves them blank. Each pass of the loop reads
    ''' row 0, so the first returned row is what gets shown. TemGUID is not used in the body.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean

        ' The Finally block restores the default cursor even when the query throws.
        Cursor.Current = Cursors.WaitCursor

        SelecionaRegistro = False

        FuncoesDados.UsarCLS.RotinaErro = "SelecionaRegistro1"

        Dim DsItens As DataSet
        Dim iPosicao As Integer
        Dim StrSQL As String

        Try
            LimpaCampos()

            StrSQL = "Execute CST_Seleciona_Registro " & FuncoesDados.Formata_Texto_Dados(Codigo)

            DsItens = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.UsarCLS.ConexaoDados, StrSQL, FuncoesDados.UsarCLS.TemWEB)

            For iPosicao = 0 To DsItens.Tables(0).Rows.Count - 1 Step 1

                If Not IsDBNull(DsItens.Tables(0).Rows(0).Item("Operador")) Then
                    txtOperador.Text = DsItens.Tables(0).Rows(0).Item("Operador")
                End If

                If Not IsDBNull(DsItens.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' A stored date equal to 01/01/1900 is shown as an empty field instead of as a
                    ' date.
                    If DsItens.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        ' The short date follows the current culture. Mid keeps at most 11
                        ' characters and Trim removes any padding.
                        txtDataAtualizacao.Text = Trim(Mid(CDate(DsItens.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString(), 1, 11))
                    End If
                End If
                If Not IsDBNull(DsItens.Tables(0).Rows(0).Item("Código CST")) Then
                    txtCodigo.Text = DsItens.Tables(0).Rows(0).Item("Código CST")
                End If
                If Not IsDBNull(DsItens.Tables(0).Rows(0).Item("Nome CST")) Then
                    txtNome.Text = DsItens.Tables(0).Rows(0).Item("Nome CST")
                End If
            Next

            SelecionaRegistro = True

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)

        Finally
            Cursor.Current = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Clears only the four detail fields. The grid and the search box are left as they are.
    ''' </summary>
    Private Sub LimpaCampos()

        Try

            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""

            txtCodigo.Text = ""
            txtNome.Text = ""

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Checks the code, then the name, stopping at the first blank one and focusing it. Values are
    ''' trimmed only for the test, so "  " counts as blank, but the untrimmed text is what gets
    ''' saved.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False

        FuncoesDados.UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"

        Try

            If Trim(txtCodigo.Text) = "" Then
                MsgBox("Formato inválido: Código em branco!", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                txtCodigo.Focus()
                Exit Function
            End If

            If Trim(txtNome.Text) = "" Then
                MsgBox("Formato inválido: Nome em branco!", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                txtNome.Focus()
                Exit Function
            End If

            VerificaCamposObrigatorio = True

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Two-step handler for the Novo button. Outside insert mode it only starts entry. Inside
    ''' insert mode it validates and inserts, then asks whether to add more.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False

        FuncoesDados.UsarCLS.RotinaErro = "BotaoInserir1"

        Try

            If VariavelGravacao Then
                If VerificaCamposObrigatorio() = False Then
                    BotaoInserir = False
                    Exit Function
                End If

                If Not InserirRegistro() Then
                    BotaoInserir = False
                    Exit Function
                End If

                ' Lets pending UI messages run before the modal question box appears.
                Call System.Windows.Forms.Application.DoEvents()
                If FuncoesDados.MontaMsgBox("Deseja cadastrar mais fichas?", 4, FuncoesDados.UsarCLS.paf_nome) = vbYes Then
                    ' Answering yes keeps VariavelGravacao True. The fields are cleared and the
                    ' grid refreshed for the next record, and insert mode continues.
                    LimpaCampos()
                    If Not FuncoesDados.UsarCLS.TemWEB Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtCodigo.Focus()
                Else
                    ' Answering no leaves insert mode and shows the record just saved.
                    FinalizaGravacao()
                    txtBuscaRapida.Focus()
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
    ''' Abandons a new entry without writing anything. It restores browse mode and reloads the
    ''' grid's currently selected record, or leaves the fields empty when the list is empty.
    ''' </summary>
    Private Sub BotaoCancela()
        FuncoesDados.UsarCLS.RotinaErro = "BotaoCancela1"

        Try

            VariavelGravacao = False
            HabilitaBotoesToolBar()

            LimpaCampos()

            txtCodigo.ReadOnly = True

            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows()(0)
                ' This local shadows the GUID field. The display text of the code column is what
                ' gets passed to SelecionaRegistro.
                Dim GUID As Object
                GUID = GridView2.GetRowCellDisplayText(Row, "Código CST")

                SelecionaRegistro(GUID, False)
            End If

            txtBuscaRapida.Focus()

        Catch Ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(Ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(Ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Saves edits to the loaded record. The checks run in order: a record is loaded (non-empty
    ''' code), Gravar permits it, the required fields are filled, and the user confirms. Only then
    ''' does UpdateRegistro run.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False

        FuncoesDados.UsarCLS.RotinaErro = "BotaoGravar1"

        Try

            If txtCodigo.Text = "" Then
                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            If Gravar = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then
                BotaoGravar = False
                Exit Function
            End If

            If FuncoesDados.MontaMsgBox("Gravar esta ficha?", 4, FuncoesDados.UsarCLS.paf_nome) = vbNo Then
                BotaoGravar = False
                Exit Function
            End If

            If Not UpdateRegistro() Then
                BotaoGravar = False
                Exit Function
            End If

            ' On desktop the grid is reloaded, keeping any active filter. In web mode the fields
            ' and the grid are both cleared.
            If Not FuncoesDados.UsarCLS.TemWEB Then
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Deletes the loaded record after the permission check and a confirmation. It then reloads the
    ''' list and shows the record that moved into the deleted row's position.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False

        FuncoesDados.UsarCLS.RotinaErro = "BotaoExcluir1"

        Try

            If txtCodigo.Text = "" Then
                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            If Excluir = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            If FuncoesDados.MontaMsgBox("Deseja excluir o CST: " & txtCodigo.Text & "?", 4, FuncoesDados.UsarCLS.paf_nome) = vbNo Then
                BotaoExcluir = False
                Exit Function
            End If

            Dim StrSQL As String
            StrSQL = "Execute CST_Deleta_Registro " & FuncoesDados.Formata_Texto_Dados(txtCodigo.Text)
            If Not FuncoesDados.UsarCLS.DeletaRegistro(FuncoesDados.UsarCLS.ConexaoDados, StrSQL, FuncoesDados.UsarCLS.TemWEB) Then
                BotaoExcluir = False
                Exit Function
            End If

            If FuncoesDados.UsarCLS.TemWEB = False Then

                ModoCarregamentoGrade()

                If GridView2.RowCount <> 0 Then
                    Dim GUID As Object

                    ' After the reload, Row now points at the record that followed the deleted
                    ' one. If the deleted row was last, that handle is past the end and gives
                    ' empty text, so the new last row is chosen instead. For example, with 5 rows,
                    ' deleting handle 4 leaves 4 rows, and Row becomes 3.
                    GUID = GridView2.GetRowCellDisplayText(Row, "Código CST")

                    If GUID = "" Then
                        Row = GridView2.RowCount - 1
                        GUID = GridView2.GetRowCellDisplayText(Row, "Código CST")
                        GridView2.FocusedRowHandle = Row
                    End If

                    SelecionaRegistro(GUID, False)
                Else
                    LimpaCampos()
                End If
            Else

                GridControl2.DataSource = Nothing
                LimpaCampos()

            End If
            txtBuscaRapida.Focus()

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Refuses to close during insert mode. Otherwise it closes only after the user answers yes.
    ''' </summary>
    Private Sub FechaTela()
        FuncoesDados.UsarCLS.RotinaErro = "FechaTela"

        Try

            If Not VariavelGravacao Then
                Call System.Windows.Forms.Application.DoEvents()
                If FuncoesDados.MontaMsgBox("Deseja encerrar a tela?", 4, FuncoesDados.UsarCLS.paf_nome) = vbYes Then
                    Me.Close()
                End If
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, FuncoesDados.UsarCLS.paf_nome)
            End If

        Catch Ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(Ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(Ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Moves to the next grid row based on the selected row, not the focused one. It stops at the
    ''' end: with RowCount 5 and row 4 selected, 4 + 1 = 5, so it exits. It also stops if the next
    ''' row's code text is empty.
    ''' </summary>
    Private Sub ProximoRegistro()
        FuncoesDados.UsarCLS.RotinaErro = "ProximoRegistro1"

        Try

            If GridView2.RowCount = 0 Then Exit Sub
            If (GridView2.GetSelectedRows()(0) + 1) = GridView2.RowCount Then Exit Sub

            Dim codigo As String

            Row = GridView2.GetSelectedRows()(0)

            codigo = GridView2.GetRowCellDisplayText(Row + 1, "Código CST")
            If codigo = "" Then
                Exit Sub
            End If

            SelecionaRegistro(codigo, False)

            ' The record is loaded before the focus moves, so the grid and the detail fields end
            ' up on the same row.
            GridView2.FocusedRowHandle = Row + 1

        Catch Ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(Ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(Ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' Moves to the previous row and stops at row 0. Unlike ProximoRegistro, it does not check the
    ''' code text for emptiness.
    ''' </summary>
    Private Sub AnteriorRegistro()


        FuncoesDados.UsarCLS.RotinaErro = "AnteriorRegistro1"

        Try

            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) = 0 Then Exit Sub

            Row = GridView2.GetSelectedRows()(0)

            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código CST"), False)

            GridView2.FocusedRowHandle = Row - 1

        Catch Ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(Ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(Ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the focused grid row into the detail fields and stores its handle in Row.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        FuncoesDados.UsarCLS.RotinaErro = "SelecionaLinhaGrid1"

        Try

            Row = GridView2.FocusedRowHandle

            ' DevExpress gives group rows and the invalid handle negative values. These rows carry
            ' no record, so they are skipped.
            If Row < 0 Then
                Exit Sub
            End If

            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código CST"), False)

        Catch Ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(Ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(Ex.Message)

        End Try

    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try

            FechaTela()

        Catch
        End Try
    End Sub

    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            ' Navigation is ignored in insert mode, because SelecionaRegistro clears the fields
            ' and would discard the typed data.
            If Not VariavelGravacao Then
                AnteriorRegistro()
            End If
        Catch
        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If Not VariavelGravacao Then
                ProximoRegistro()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the filter. e.Handled is left False, so the key still reaches
    ''' the control.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search box first so that ModoCarregamentoGrade does a full load instead of
    ''' reusing the filter. PageLoad makes this button visible only outside web mode.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If Not ModoCarregamentoGrade() Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            txtBuscaRapida.Focus()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid through CST_Filtra_Grade. The first argument is the criterion text from the
    ''' combo, and the second is the search value. Index 0 passes the value as typed, and index 1
    ''' wraps it in % signs, so abc becomes %abc%. Only these two indexes build a command.
    ''' </summary>
    Private Sub FiltraGrade()
        FuncoesDados.UsarCLS.RotinaErro = "FiltraGrade1"

        Dim StrSQL As String

        Try
            If txtBuscaRapida.Text = "" Then
                FuncoesDados.MontaMsgBox("Use algum critério!", 2, FuncoesDados.UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            Select Case cBoxPesquisa.SelectedIndex

                Case 0
                    StrSQL = "Execute CST_Filtra_Grade " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Texto_Dados(txtBuscaRapida.Text)
                Case 1
                    StrSQL = "Execute CST_Filtra_Grade " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
            End Select

            If Not FuncoesDados.CarregaGridTotalLocal(FuncoesDados.UsarCLS.ConexaoDados, GridControl2, StrSQL, FuncoesDados.UsarCLS.TemWEB) Then
                FuncoesDados.MontaMsgBox("Erro ao carregar a lista!", 3, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If

            ' An empty result is reported, but the empty grid is still left shown.
            If GridView2.RowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, FuncoesDados.UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            Exit Sub

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            Call FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)

        End Try


    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()

        Catch
        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            EscolheCriterio()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search box whenever the mode changes, so an old value is not reused with a new
    ''' criterion. Both modes currently get the same formatting and the 50-character limit.
    ''' </summary>
    Private Sub EscolheCriterio()
        Try
            txtBuscaRapida.Text = ""

            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 1
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
                    txtBuscaRapida.MaxLength = 50
            End Select

        Catch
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

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs on KeyUp, so the grid has already moved its focused row when the record is loaded.
    ''' Enter also moves to the code field; arrows and paging only sync the detail fields. Nothing
    ''' happens in insert mode.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                    SelecionaLinhaGrid()
                    txtCodigo.Focus()
                    e.Handled = False

                ElseIf e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.PageDown Or e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.PageUp Then

                    SelecionaLinhaGrid()
                    e.Handled = False
                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the grid in insert mode only shows the warning, so the typed entry is kept.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If VariavelGravacao Then
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If

            SelecionaLinhaGrid()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Expands all groups after grouping, so that rows are not hidden inside collapsed groups.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The menu handlers only forward to the Botao* routines. Their shortcuts are switched by
    ''' HabilitaBotoesToolBar and DesabilitaBotoesToolBar.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            BotaoInserir()
        Catch
        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            BotaoGravar()
        Catch
        End Try
    End Sub

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch
        End Try
    End Sub

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Form-level keys. PageDown and PageUp move through records only outside insert mode. Escape
    ''' always goes to FechaTela, which itself refuses to close during insert mode.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If Not VariavelGravacao Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                End If
            End If

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch
        End Try
    End Sub

    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch
        End Try
    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If cBoxPesquisa.SelectedIndex = 2 Then
                FiltraGrade()
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the name field is the save key: it confirms the new record in insert mode, or saves
    ''' the edit otherwise.
    ''' </summary>
    Private Sub txtNome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If VariavelGravacao Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
            End If
        Catch
        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            txtBuscaRapida.Focus()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Paint runs on every repaint, so AberturaTela limits this logic to the first one, once the
    ''' controls can take focus. If records exist, the search box gets focus. With an empty desktop
    ''' list, PageLoad has already started insert mode, so focus goes to the code field.
    ''' </summary>
    Private Sub FRM_Cadastro_CST_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try

            If AberturaTela Then

                If FuncoesDados.UsarCLS.TemWEB Then
                    txtBuscaRapida.Focus()
                Else

                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtCodigo.Focus()
                    End If

                End If

            End If

            AberturaTela = False

        Catch
        End Try
    End Sub
End Class
