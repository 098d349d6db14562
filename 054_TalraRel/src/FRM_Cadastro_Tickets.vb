' Maintains ticket records for the current store: name, number of days, operator discount, deposit
' weekday and bank fee. A grid lists the records and a quick search box filters it, and all reads
' and writes go through stored procedures. VariavelGravacao switches the form between browse mode
' and entry mode. BotaoInserir starts entry mode on one call and saves on the next, while
' BotaoGravar and BotaoExcluir act on the record whose code is in lblCodigoTicket. Selecting a
' grid row by click, arrow keys or PageUp/PageDown calls SelecionaRegistro, which clears the
' fields and refills them from the database. After each change the grid is reloaded through
' ModoCarregamentoGrade when Config.TemWEB is False, and emptied when it is True.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports FuncoesDados
Imports DevExpress.XtraGrid.Views.Base


Public Class FRM_Cadastro_Tickets
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Variáveis Globais "
    ''' <summary>
    ''' Permission flags checked by IniciaGravacao, BotaoGravar and BotaoExcluir. Nothing in this
    ''' form assigns them, so they start False, which denies the operation, unless they are set from
    ''' outside through their Public access.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    ''' <summary>
    ''' True while a new ticket is being typed (entry mode). Grid clicks, grid keys, next/previous
    ''' navigation and closing the form all check it, so the displayed record cannot be replaced
    ''' during an unsaved insert.
    ''' </summary>
    Private VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Handle of the grid row last selected. ModoCarregamentoGrade uses it to put focus back on the
    ''' same position after a reload, and BotaoExcluir uses it to pick a neighbour after a delete.
    ''' It is stored as Double and passed through CInt wherever it serves as a handle.
    ''' </summary>
    Private Row As Double
    ''' <summary>
    ''' Key generated by InserirRegistro and sent with the new row. The numeric ticket code is not
    ''' part of the insert command, so FinalizaGravacao reads the saved ticket back by this value to
    ''' learn its code.
    ''' </summary>
    Private GUID As String

    ''' <summary>
    ''' Set to False on the first Paint, so the focus choice in FRM_Cadastro_Tickets_Paint runs only
    ''' once, after the controls are visible.
    ''' </summary>
    Private AberturaTela As Boolean = True

#End Region

#Region " Abertura de Tela "

    Private Sub FRM_Cadastro_Tickets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '*** Seta skin mais recente ***
        DevExpress.Skins.SkinManager.Default.RegisterAssembly((GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault)).Assembly)
        Try
            ' A False result from PageLoad closes the form. This includes the case where PageLoad
            ' caught an exception.
            If Not Me.PageLoad Then Me.Close()
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Prepares the form: clears the fields and sets the default combo choices. Outside web mode it
    ''' also loads the full grid and shows the selected row. It returns False only if the grid load
    ''' fails or an exception is caught.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            '*** Passa para outro formulário a chave do Programa que causou o erro ***
            FormularioProgramaErro = "Cadastro de Tickets"
            ExeProgramaErro = "Mister Chef Principal"
            Me.LimpaCampos()
            Me.VariavelGravacao = False
            ' Index 1 is the ticket name search. When this changes the index,
            ' cBoxPesquisa_SelectedIndexChanged sets up the search box for text.
            Me.cBoxPesquisa.SelectedIndex = 1
            Me.cbDiaSemanaDeposito.SelectedIndex = 0

            ' In web mode nothing is loaded at start and the restore button is not made visible
            ' here, so the grid is filled only by FiltraGrade.
            If Not Config.TemWEB Then
                Me.btRestaurar.Visible = True
                If Not ModoCarregamentoGrade() Then Exit Function

                ' GetSelectedRows(0) gives the handle of the first selected row. Its code is
                ' loaded into the fields so the form opens showing a record.
                If Me.GridView2.RowCount <> 0 Then
                    Me.Row = Me.GridView2.GetSelectedRows(0)
                    Me.SelecionaRegistro(Me.GridView2.GetRowCellDisplayText(CInt(Me.Row), "Código Ticket"), False)
                End If

                ' An empty list starts entry mode at once. Passing True keeps IniciaGravacao
                ' silent when the user lacks insert permission.
                If Me.GridView2.DataRowCount = 0 Then
                    Me.IniciaGravacao(True)
                End If
            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reloads the grid and reports success. With text in the quick search box the filter is re-run
    ''' instead, so a reload after a save or delete keeps the user's search; that path returns True
    ''' whatever the filter found. Otherwise the full store list is loaded, and True is returned
    ''' once it loads, even with no rows. It returns False when the load fails or throws.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        Try
            'Verifica se tem filtro ativo
            If Me.txtBuscaRapida.Text <> "" Then

                '*** Recarrega grade com filtro ativo ***
                Me.FiltraGrade()

                Return True

            Else

                '*** Carrega GridControl de Masters ***
                If Not CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl2, "Execute Tickets_Carrega_Grade " & Formata_Numerico_Dados(ConfigLoja), Config.TemWEB) Then Exit Function

                ModoCarregamentoGrade = True

                '*** Seta foco para o controle de busca rápida ***
                If GridView2.RowCount = 0 Then Me.txtBuscaRapida.Focus() : Exit Function

                Me.GridControl2.Visible = True
                Me.GridControl2.Focus()

            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        ' Restores focus to the row kept in Row. It runs only on the full-load path with rows
        ' present, because the earlier Return and Exit Function leave before it. An error from an
        ' out-of-range handle is ignored.
        Try
            Me.GridView2.FocusedRowHandle = CInt(Me.Row)
        Catch ex As Exception
        End Try

    End Function

#End Region


#Region " Gravações Comuns e Auxiliares "

    ''' <summary>
    ''' Puts the toolbar in entry mode. The new-record button's caption reads as a save action and
    ''' Cancel gets F4. Save and Delete are disabled and lose their shortcuts, so they cannot act on
    ''' a half-typed record.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()

        Try
            Me.btnMenuNovo.Caption = "Gravar Nova Ficha"
            '
            Me.btnMenuCancelar.Enabled = True
            Me.btnMenuCancelar.ShortCut = Shortcut.F4
            '
            Me.btnMenuGravar.Enabled = False
            Me.btnMenuGravar.ShortCut = Shortcut.None
            '
            Me.btnMenuExcluir.Enabled = False
            Me.btnMenuExcluir.ShortCut = Shortcut.None
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Reverses DesabilitaBotoesToolBar for browse mode: Cancel is off, Save takes F5 and Delete
    ''' takes F6.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()

        Try
            Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
            '
            Me.btnMenuCancelar.Enabled = False
            Me.btnMenuCancelar.ShortCut = Shortcut.None
            '
            Me.btnMenuGravar.Enabled = True
            Me.btnMenuGravar.ShortCut = Shortcut.F5
            '
            Me.btnMenuExcluir.Enabled = True
            Me.btnMenuExcluir.ShortCut = Shortcut.F6
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Enters entry mode if the user may insert. Load is True only when called from PageLoad, where
    ''' a denial exits without the message box.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        Try
            '*** Se pode tiver acesso para inserir ***
            If Not Me.Inserir Then
                If Not Load Then MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Sub
            End If

            Me.VariavelGravacao = True
            Me.DesabilitaBotoesToolBar()
            ' Focus is set before LimpaCampos. Clearing only changes text, so the cursor ends up
            ' in the empty name field.
            Me.txtNomeTicket.Focus()

            Me.LimpaCampos()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Leaves entry mode after a save. It shows the new record by reading it back through its GUID,
    ''' which also fills lblCodigoTicket with the stored code. Outside web mode it then reloads the
    ''' grid and focuses the row with that code.
    ''' </summary>
    Private Sub FinalizaGravacao()

        Try
            Me.VariavelGravacao = False
            Me.HabilitaBotoesToolBar()

            Me.SelecionaRegistro(Me.GUID, True)

            If Config.TemWEB Then
                Me.GridControl2.DataSource = Nothing
            Else
                ' A failed reload stops here, leaving grid focus where it was.
                If Me.ModoCarregamentoGrade = False Then Exit Sub

                '*** Seleciona sempre o registro que está em edição na Grade ***
                If Me.GridView2.RowCount <> 0 Then
                    ' Linear scan comparing display text, since the new row's handle is unknown
                    ' after a reload. Example: if lblCodigoTicket shows 12 and row 3 displays 12,
                    ' focus moves to row 3.
                    For i As Integer = 0 To (Me.GridView2.RowCount - 1)
                        If Me.GridView2.GetRowCellDisplayText(i, "Código Ticket") = Me.lblCodigoTicket.Text Then
                            Me.GridView2.FocusedRowHandle = i
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the new ticket to Tickets_Inserir_Registro. Values are appended by position, so their
    ''' order must match the procedure's parameters. Returns True only when InserirAtualizaRegistro
    ''' reports success.
    ''' </summary>
    Private Function InserirRegistro() As Boolean

        Dim Cmd As String

        Try
            ' A fresh GUID is made for each insert, before the command is built, so
            ' FinalizaGravacao can find exactly this row afterwards.
            Me.GUID = System.Guid.NewGuid.ToString

            Cmd &= "Execute Tickets_Inserir_Registro "
            Cmd &= Formata_Texto_Dados(Me.txtNomeTicket.Text.Trim)
            Cmd &= "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            Cmd &= "," & Formata_Numerico_Dados(Me.txtNDias.Text)
            Cmd &= "," & Formata_Numerico_Dados(Me.txtDescontoOperadora.Text)
            Cmd &= "," & Formata_Texto_Dados(Me.cbDiaSemanaDeposito.Text)
            Cmd &= "," & Formata_Numerico_Dados(Me.txtTaxaBancaria.Text)
            Cmd &= "," & Formata_Numerico_Dados(ConfigLoja)
            Cmd &= "," & Formata_Texto_Dados(Me.GUID) 'Adiciona GUID

            If Not InserirAtualizaRegistro(Config.ConexaoDados, Cmd, Config.TemWEB) Then Exit Function

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Saves the edited fields through Tickets_Update_Registro, keyed by the code in
    ''' lblCodigoTicket and the store. Parameters are positional like the insert, but here the
    ''' current time is sent as the update date and no GUID is passed.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean

        Dim Cmd As String

        Try
            Cmd &= "Execute Tickets_Update_Registro "
            Cmd &= Formata_Texto_Dados(Me.txtNomeTicket.Text)
            Cmd &= "," & Formata_Data_Dados_ST(Now, "-", False)
            Cmd &= "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            Cmd &= "," & Formata_Numerico_Dados(Me.txtNDias.Text)
            Cmd &= "," & Formata_Numerico_Dados(Me.txtDescontoOperadora.Text)
            Cmd &= "," & Formata_Texto_Dados(Me.cbDiaSemanaDeposito.Text)
            Cmd &= "," & Formata_Numerico_Dados(Me.txtTaxaBancaria.Text)
            Cmd &= "," & Formata_Numerico_Dados(Me.lblCodigoTicket.Text)
            Cmd &= "," & Formata_Numerico_Dados(ConfigLoja)

            If Not InserirAtualizaRegistro(Config.ConexaoDados, Cmd, Config.TemWEB) Then Exit Function

            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Clears the fields and reads one ticket, either by code (TemGUID False) or by the GUID of a
    ''' fresh insert (TemGUID True). Its columns are copied into the controls, and any DBNull column
    ''' is skipped so that field keeps the value LimpaCampos gave it. An empty result leaves the
    ''' form cleared but still returns True; only an exception gives False. The wait cursor is reset
    ''' in Finally on every path.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean

        Dim Consulta As DataSet
        Dim Cmd As String

        '*** Mostra icone do mouse ocupado ***
        Cursor.Current = Cursors.WaitCursor

        Try

            '*** Chama rotina para limpar os caixas de texto ***
            Me.LimpaCampos()
            '
            '*** Preechmento do select ***
            If TemGUID = True Then
                ' The GUID lookup is used only right after an insert, when the code is not yet
                ' known to the form.
                Cmd = "Execute Tickets_Seleciona_Registro_GUID " & Formata_Texto_Dados(Codigo) & "," & Formata_Numerico_Dados(ConfigLoja)
            Else
                Cmd = "Execute Tickets_Seleciona_Registro " & Formata_Numerico_Dados(Codigo) & "," & Formata_Numerico_Dados(ConfigLoja)
            End If

            '
            '*** Monta dataset do select ***
            Consulta = ComCLS.RetornaDataSet(Config.ConexaoDados, Cmd, Config.TemWEB, True)
            ' Every pass reads Rows(0), so the controls show the first returned row. With no rows
            ' the loop body never runs.
            For i As Integer = 0 To (Consulta.Tables(0).Rows.Count - 1)

                If Not IsDBNull(Consulta.Tables(0).Rows(0).Item("Código Ticket")) Then
                    Me.lblCodigoTicket.Text = Convert.ToString(Consulta.Tables(0).Rows(0).Item("Código Ticket"))
                End If

                If Not IsDBNull(Consulta.Tables(0).Rows(0).Item("Operador")) Then
                    Me.txtOperador.Text = Convert.ToString(Consulta.Tables(0).Rows(0).Item("Operador"))
                End If

                If Not IsDBNull(Consulta.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' 01/01/1900 is treated as having no update date and is shown blank.
                    If Consulta.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        Me.txtDataAtualizacao.Text = ""
                    Else
                        ' Mid caps the short date text at 11 characters before it is trimmed.
                        Me.txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(Consulta.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If

                If Not IsDBNull(Consulta.Tables(0).Rows(0).Item("Nome Ticket")) Then
                    Me.txtNomeTicket.Text = Convert.ToString(Consulta.Tables(0).Rows(0).Item("Nome Ticket"))
                End If

                If Not IsDBNull(Consulta.Tables(0).Rows(0).Item("No Dias")) Then
                    Me.txtNDias.Text = Convert.ToString(Consulta.Tables(0).Rows(0).Item("No Dias"))
                End If

                If Not IsDBNull(Consulta.Tables(0).Rows(0).Item("Desconto")) Then
                    ' FormatNumber with 2 gives two decimal places, so a stored 3.5 shows as 3,50
                    ' or 3.50 depending on the current culture's separator.
                    Me.txtDescontoOperadora.Text = FormatNumber(Convert.ToString(Consulta.Tables(0).Rows(0).Item("Desconto")), 2)
                End If

                If Not IsDBNull(Consulta.Tables(0).Rows(0).Item("Dia da Semana")) Then
                    Me.cbDiaSemanaDeposito.Text = Convert.ToString(Consulta.Tables(0).Rows(0).Item("Dia da Semana"))
                End If

                If Not IsDBNull(Consulta.Tables(0).Rows(0).Item("Taxa Bancária")) Then
                    Me.txtTaxaBancaria.Text = FormatNumber(Convert.ToString(Consulta.Tables(0).Rows(0).Item("Taxa Bancária")), 2)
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

    ''' <summary>
    ''' Resets the entry fields: no code, the operator set to the logged-in user name, zero days,
    ''' and zero-valued discount and fee. The deposit weekday combo is not touched, so it keeps its
    ''' current choice. Because lblCodigoTicket is emptied, BotaoGravar and BotaoExcluir refuse to
    ''' act until a record is selected again.
    ''' </summary>
    Private Sub LimpaCampos()

        Try
            Me.lblCodigoTicket.Text = ""
            '
            Me.txtOperador.Text = Config.ConfigUsuarioNome
            '
            Me.txtDataAtualizacao.Text = ""
            '
            Me.txtNomeTicket.Text = ""
            '
            Me.txtNDias.Text = FormatNumber(0, 0)
            '
            Me.txtDescontoOperadora.Text = FormatNumber(0, 2)
            '
            Me.txtTaxaBancaria.Text = FormatNumber(0, 2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks the five required fields in screen order and stops at the first empty one, showing
    ''' its message and focusing it. It returns True only when all are filled. Values are not parsed
    ''' here, so a discount over 100 passes this check and is caught by the callers.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean

        VerificaCamposObrigatorio = False

        Try
            '*** Verifica se algum dos campos estão em branco ***
            If Me.txtNomeTicket.Text = "" Then
                MsgBox("Formato inválido: Nome do Ticket em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Me.txtNomeTicket.Focus()
                Exit Function
            End If
            If Me.txtNDias.Text = "" Then
                MsgBox("Formato inválido: Nº de Dias em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Me.txtNDias.Focus()
                Exit Function
            End If
            If Me.txtDescontoOperadora.Text = "" Then
                MsgBox("Formato inválido: Desconto em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Me.txtDescontoOperadora.Focus()
                Exit Function
            End If
            If Me.cbDiaSemanaDeposito.Text = "" Then
                MsgBox("Formato inválido: Dia da Semana p/ Depósito em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Me.cbDiaSemanaDeposito.Focus()
                Exit Function
            End If
            If Me.txtTaxaBancaria.Text = "" Then
                MsgBox("Formato inválido: Taxa Bancária em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Me.txtTaxaBancaria.Focus()
                Exit Function
            End If
            '
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region


#Region " Botões de Operações "

    ''' <summary>
    ''' Two-step button: the first call enters entry mode, the call made during entry mode validates
    ''' and saves. The empty-field and discount ceiling checks run here.
    ''' </summary>
    Private Function BotaoInserir() As Boolean

        Try
            '*** Se existe alguma operação de gravação acontecendo ***
            If Me.VariavelGravacao = True Then

                '*** Verifica se todos os campos obrigatórios estão preenchidos ***
                If Not Me.VerificaCamposObrigatorio Then Exit Function

                ' Same ceiling as in BotaoGravar. LimpaeFoco is called on the discount field and
                ' the insert is not attempted.
                If C_dblCampo(FormataPreco(Me.txtDescontoOperadora.Text)) > C_dblCampo("100") Then
                    MsgBox("O valor do desconto não pode ser maior que 100% !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(Me.txtDescontoOperadora, False)
                    Exit Function
                End If

                '*** Insere registro e pega o Codigo Gerado Localmente ***
                If Not InserirRegistro() Then Exit Function

                '*** Manda windows processar mensagens ***
                Application.DoEvents()

                ' Yes stays in entry mode for another ticket: the fields are cleared and the grid
                ' is refreshed, or emptied in web mode. FinalizaGravacao is skipped, so the saved
                ' ticket is not displayed. No leaves entry mode and displays the saved ticket.
                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, Config.paf_nome) = MsgBoxResult.Yes Then
                    Me.LimpaCampos()
                    If Not Config.TemWEB Then
                        Me.ModoCarregamentoGrade()
                    Else
                        Me.GridControl2.DataSource = Nothing
                    End If
                    Me.txtNomeTicket.Focus()
                Else
                    Me.FinalizaGravacao()
                    Me.txtBuscaRapida.Focus()
                End If

            Else

                '*** Inicia Gravação do Registro ***
                Me.IniciaGravacao(False)

            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            '*** Mostra icone do mouse ocupado ***
            Cursor.Current = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Leaves entry mode without saving and redisplays the grid's selected row, so the fields
    ''' return to the record shown before the insert began. With an empty grid the fields stay
    ''' cleared.
    ''' </summary>
    Private Sub BotaoCancela()

        Try
            Me.VariavelGravacao = False
            Me.HabilitaBotoesToolBar()

            Me.LimpaCampos()

            If Me.GridView2.RowCount <> 0 Then
                Me.Row = Me.GridView2.GetSelectedRows(0)
                Dim Codigo As Object = Me.GridView2.GetRowCellDisplayText(CInt(Me.Row), "Código Ticket")
                Me.SelecionaRegistro(Codigo, False)
            End If

            Me.txtBuscaRapida.Focus()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Saves edits to the displayed ticket. Before UpdateRegistro runs, a record must be selected,
    ''' the user must have Gravar, the required fields must be filled, the discount must be within
    ''' range and the user must confirm.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        Try

            '*** Verifica se algum registro foi selecionado ***
            If Me.lblCodigoTicket.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome)
                Exit Function
            End If

            '*** Verifica se pode tem acesso para alterar ***
            If Not Me.Gravar Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If

            '*** Verifica se todos os campos obrigatórios estão preenchidos ***
            If Not Me.VerificaCamposObrigatorio Then Exit Function

            ' The ceiling is applied on insert and update. E.g. "100,00" passes and "100,01" is
            ' rejected.
            If C_dblCampo(FormataPreco(Me.txtDescontoOperadora.Text)) > C_dblCampo("100") Then
                MsgBox("O valor do desconto não pode ser maior que 100% !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(Me.txtDescontoOperadora, False)
                Exit Function
            End If

            '*** Pergunta se realmente quer atualizar o item ***
            If MontaMsgBox("Gravar esta ficha?", 4, Config.paf_nome) = MsgBoxResult.No Then Exit Function
            '
            '*** Atualiza registro existente GridControl2 ***
            If Not UpdateRegistro() Then Exit Function
            ' Outside web mode the reload keeps the edited values in the fields. In web mode the
            ' grid and fields are cleared and the user must search again.
            If Not Config.TemWEB Then
                Me.ModoCarregamentoGrade()
            Else
                Me.LimpaCampos()
                Me.GridControl2.DataSource = Nothing
            End If
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the displayed ticket after the selection, Excluir permission and confirmation
    ''' checks, then chooses which record to show next.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean

        Dim Cmd As String
        Dim Cod As Object

        Try
            '*** Verifica se algum registro foi selecionado ***
            If Me.lblCodigoTicket.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome)
                Exit Function
            End If
            '
            '*** Verifica se pode tem acesso para excluir ***
            If Not Me.Excluir Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If
            '
            '*** Pergunta se realmente quer excluir o item ***
            If MontaMsgBox("Deseja excluir o Ticket:" & Me.txtNomeTicket.Text & "?", 5, Config.paf_nome) = MsgBoxResult.No Then Exit Function
            '
            '*** Monta comando Sql para excluir dados ***
            Cmd = "Execute Tickets_Delete_Registro " & Formata_Numerico_Dados(Me.lblCodigoTicket.Text) & "," & Formata_Numerico_Dados(ConfigLoja)

            '*** Excluindo informação do banco ***
            If Not ComCLS.DeletaRegistro(Config.ConexaoDados, Cmd, Config.TemWEB) Then Exit Function

            If Not Config.TemWEB Then

                If Not Me.ModoCarregamentoGrade() Then Exit Function

                ' Row still holds the handle selected before the delete, so the ticket that moved
                ' into that position is shown. When that position now gives empty text, as after
                ' deleting the last row, the new last row is used. Example: with 5 rows and row 4
                ' deleted, Row becomes 3.
                If Me.GridView2.RowCount <> 0 Then
                    Cod = Me.GridView2.GetRowCellDisplayText(CInt(Me.Row), "Código Ticket")
                    If Cod = "" Then
                        Me.Row = Me.GridView2.RowCount - 1
                        Cod = Me.GridView2.GetRowCellDisplayText(CInt(Me.Row), "Código Ticket")
                    End If

                    Me.SelecionaRegistro(Cod, False)
                    Me.GridView2.FocusedRowHandle = CInt(Me.Row)
                Else
                    Me.LimpaCampos()
                End If
            Else
                ' In web mode nothing is reloaded; the grid and fields are simply emptied.
                Me.GridControl2.DataSource = Nothing
                Me.LimpaCampos()
            End If

            Me.txtBuscaRapida.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Asks before closing. In entry mode closing is refused with a message, so the typed insert
    ''' stays on screen.
    ''' </summary>
    Private Sub FechaTela()

        Try
            '*** Verifica se o usuário está no meio de uma Inserção ***
            If Me.VariavelGravacao = False Then
                Application.DoEvents()
                If MontaMsgBox("Deseja encerrar a tela?", 4, Config.paf_nome) = MsgBoxResult.Yes Then Me.Close()

            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Moves to the next grid row and loads it. It stops on an empty grid or when the selected row
    ''' is the last one. Example: with 3 rows and row 2 selected, 2 + 1 = 3 equals RowCount and
    ''' nothing happens. An empty code cell also stops it.
    ''' </summary>
    Private Sub ProximoRegistro()

        Dim Codigo As String

        Try
            If Me.GridView2.RowCount = 0 Then Exit Sub
            If Me.GridView2.GetSelectedRows(0) + 1 = Me.GridView2.RowCount Then Exit Sub

            Me.Row = Me.GridView2.GetSelectedRows(0)
            Codigo = Me.GridView2.GetRowCellDisplayText(CInt(Me.Row + 1), "Código Ticket")

            If Codigo = "" Then Exit Sub

            Me.SelecionaRegistro(Codigo, False)
            Me.GridView2.FocusedRowHandle = CInt(Me.Row + 1)

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro: it stops at row 0, otherwise it loads and focuses the row above.
    ''' </summary>
    Private Sub AnteriorRegistro()

        Try
            If Me.GridView2.RowCount = 0 Then Exit Sub
            If Me.GridView2.GetSelectedRows(0) = 0 Then Exit Sub
            Me.Row = Me.GridView2.GetSelectedRows(0)
            Me.SelecionaRegistro(Me.GridView2.GetRowCellDisplayText(CInt(Me.Row - 1), "Código Ticket"), False)
            Me.GridView2.FocusedRowHandle = CInt(Me.Row - 1)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the ticket of the focused row. Negative handles, such as DevExpress group rows, are
    ''' skipped. The display text is converted to Integer, so a non-numeric cell throws; the
    ''' exception is swallowed and the fields stay unchanged.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()

        Dim Codigo As Integer

        Try
            Me.Row = CDbl(Me.GridView2.FocusedRowHandle)
            If Me.Row < 0 Then Exit Sub
            Codigo = Me.GridView2.GetRowCellDisplayText(CInt(Me.Row), "Código Ticket")
            Me.SelecionaRegistro(Codigo, False)

        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region " Eventos do Formulário "

    ''' <summary>
    ''' Enter in the quick search box runs the current filter.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                Me.FiltraGrade()

                e.Handled = False
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Clears the search text so ModoCarregamentoGrade takes its full-list path instead of
    ''' re-running the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click

        Try
            Me.txtBuscaRapida.Text = ""

            If Not Me.ModoCarregamentoGrade Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If

            Me.txtBuscaRapida.Focus()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds the filter command from the chosen criterion and passes the criterion's caption along
    ''' with the search value. Numeric criteria go to Tickets_Filtra_Grade_Numerico and text
    ''' criteria go to Tickets_Filtra_Grade_Texto. The case lists must stay in step with those in
    ''' cBoxPesquisa_SelectedIndexChanged.
    ''' </summary>
    Private Sub FiltraGrade()

        Dim Cmd As String

        Try
            ' Blank text is accepted only when the weekday combo is showing, since the value then
            ' comes from the combo.
            If Me.txtBuscaRapida.Text = "" And Me.txtBuscaRapida23.Visible = False Then
                MontaMsgBox("Use algum critério!", 2, Config.paf_nome)
                Me.txtBuscaRapida.Focus()
                Exit Sub
            End If

            Select Case Me.cBoxPesquisa.SelectedIndex
                Case 0, 3, 4
                    '*** Se for código, nº Dias e desconto ***
                    Cmd = "Execute Tickets_Filtra_Grade_Numerico " & Formata_Texto_Dados(Me.cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(Me.txtBuscaRapida.Text) & "," & Formata_Numerico_Dados(ConfigLoja)

                ' Text searches wrap the value in % for a contains match, so ALM becomes %ALM%.
                ' For the weekday criterion the value is taken from txtBuscaRapida23.
                Case 1, 2, 5
                    '*** Se for nome do ticket, dia da semana, operador***
                    Cmd = "Execute Tickets_Filtra_Grade_Texto " & Formata_Texto_Dados(Me.cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" & IIf(Me.txtBuscaRapida23.Visible = True, Me.txtBuscaRapida23.Text, Me.txtBuscaRapida.Text) & "%") & "," & Formata_Numerico_Dados(ConfigLoja)

            End Select

            '*** Carrega a grade com o resultado da pesquisa ***
            If Not CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl2, Cmd, Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar a lista!", 3, Config.paf_nome)
                Exit Sub
            End If

            ' An empty result leaves the grid empty and informs the user; the displayed fields are
            ' not changed.
            If Me.GridView2.RowCount = 0 Then MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome) : Me.txtBuscaRapida.Focus() : Exit Sub

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try
            Me.FiltraGrade()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Resets both search inputs and sets them up for the new criterion. Name and operator take
    ''' text up to 50 characters, and discount takes a two-decimal number up to 8 characters.
    ''' Weekday replaces the text box with a fixed weekday list, and code and days take whole
    ''' numbers up to 4 characters.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged

        Try
            Me.txtBuscaRapida.Text = ""
            Me.txtBuscaRapida23.Items.Clear()
            Me.txtBuscaRapida.Visible = True
            Me.txtBuscaRapida23.Visible = False

            Select Case Me.cBoxPesquisa.SelectedIndex
                Case 1, 5
                    '*** Se for nome do ticket e operador***
                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    Me.txtBuscaRapida.MaxLength = 50
                Case 4
                    '*** Se for desconto ***
                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.numero9x2DuasCasas
                    Me.txtBuscaRapida.MaxLength = 8
                Case 2
                    '*** Se for dia da semana ***
                    Me.txtBuscaRapida.Visible = False
                    Me.txtBuscaRapida23.Visible = True
                    Me.txtBuscaRapida23.Items.Add("SEGUNDA")
                    Me.txtBuscaRapida23.Items.Add("TERÇA")
                    Me.txtBuscaRapida23.Items.Add("QUARTA")
                    Me.txtBuscaRapida23.Items.Add("QUINTA")
                    Me.txtBuscaRapida23.Items.Add("SEXTA")
                    Me.txtBuscaRapida23.SelectedIndex = 0
                Case 0, 3
                    '*** Se for código de caixa e nº Dias***
                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumerosIntegros
                    Me.txtBuscaRapida.MaxLength = 4
            End Select

            Me.txtBuscaRapida.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Ignored in entry mode so the grid cannot overwrite typed fields. It runs on KeyUp, after the
    ''' grid has already moved focus, so SelecionaLinhaGrid reads the new row. Enter also moves to
    ''' the name field for editing.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try
            If Me.VariavelGravacao = True Then Exit Sub

            If e.KeyCode = Keys.Enter Then
                Me.SelecionaLinhaGrid()

                e.Handled = False
                Me.txtNomeTicket.Focus()
                Exit Sub
            End If

            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then
                Me.SelecionaLinhaGrid()

                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click

        Try
            ' Same entry-mode guard as the key handler, so a click cannot replace an unsaved
            ' insert.
            If Me.VariavelGravacao = True Then Exit Sub

            Me.SelecionaLinhaGrid()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Expands every group after grouping so data rows remain visible and selectable.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try
            Me.GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' PageDown and PageUp step through records only in browse mode. Escape goes to FechaTela in
    ''' both modes, and FechaTela itself refuses to close during entry.
    ''' </summary>
    Private Sub FRM_Cadastro_Tickets_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            If Me.VariavelGravacao = False Then
                If e.KeyCode = Keys.Next Then
                    Me.ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                End If
                If e.KeyCode = Keys.Prior Then
                    Me.AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Escape Then
                Me.FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enter in the last field submits. PreencheComValorPadrao is given 0,00 as the fee's default,
    ''' then the record is inserted in entry mode or saved as an edit otherwise.
    ''' </summary>
    Private Sub txtTaxaBancaria_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaxaBancaria.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(Me.txtTaxaBancaria, "0,00")

                If Me.VariavelGravacao = True Then
                    Me.BotaoInserir()
                Else
                    Me.BotaoGravar()
                End If

                e.Handled = False
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscaRapida23.SelectedIndexChanged

    End Sub

    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida23.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                Me.FiltraGrade()

                e.Handled = False
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enter passes 0 as the default for the days field. Unlike the fee field, it does not submit.
    ''' </summary>
    Private Sub txtNDias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNDias.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(Me.txtNDias, "0")

                e.Handled = False
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same default handling as the fee field, with 0,00, but without submitting.
    ''' </summary>
    Private Sub txtDescontoOperadora_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescontoOperadora.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(Me.txtDescontoOperadora, "0,00")

                e.Handled = False
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enter acts as Tab to move to the next field. Handled set to True stops the combo from also
    ''' processing the Enter key.
    ''' </summary>
    Private Sub cbDiaSemanaDeposito_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbDiaSemanaDeposito.KeyPress

        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                '*** Manda tecla Enter ser tratada como se fosse TAB ***
                System.Windows.Forms.SendKeys.Send("{Tab}")
                '
                e.Handled = True
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' On the first paint only, focus goes to the search box in web mode or when the grid has rows.
    ''' It goes to the name field when the list is empty, which is the case where PageLoad tried to
    ''' start entry mode.
    ''' </summary>
    Private Sub FRM_Cadastro_Tickets_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try
            '*** Deixa posicionado o foco no GridView, para que seja possível
            '    movimentar entre os registros com a seta do teclado ***
            If AberturaTela = True Then
                If Config.TemWEB = True Then
                    Me.txtBuscaRapida.Focus()

                ElseIf Me.GridView2.DataRowCount > 0 Then
                    Me.txtBuscaRapida.Focus()

                Else
                    Me.txtNomeTicket.Focus()

                End If
            End If
            AberturaTela = False
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region " Chamada de Operações - Barras de Menu "

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            Me.FechaTela()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Navigation is ignored during entry mode, matching the keyboard shortcuts.
    ''' </summary>
    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick

        Try
            If Me.VariavelGravacao = False Then Me.ProximoRegistro()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick

        Try
            If Me.VariavelGravacao = False Then Me.AnteriorRegistro()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' One button both starts and saves a new ticket; BotaoInserir decides which by checking
    ''' VariavelGravacao.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick

        Try
            Me.BotaoInserir()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick

        Try
            Me.BotaoCancela()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick

        Try
            Me.BotaoGravar()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick

        Try
            Me.BotaoExcluir()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick

        Try
            Me.txtBuscaRapida.Focus()

        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
