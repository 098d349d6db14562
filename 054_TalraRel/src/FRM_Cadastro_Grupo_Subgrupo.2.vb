' Maintains the store's group and subgroup records: it loads them into a grid, moves between them,
' enters new ones, and saves inserts or updates after checking names and order numbers. The load
' event calls FrmLoad, which fills the phase list when licensed and, outside web mode, fills the
' grid and selects its first row. ComGravacao is true from ComeçaGravação until FinalizaGravacao
' and blocks PageUp/PageDown while it is set. The validation functions return True when they find
' a conflict, so callers stop on True. An update that renames a description can also rename it in
' the stock, subgroup observation and subgroup discount tables, all in one transaction.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.BancoDados.Util

Partial Public Class FRM_Cadastro_Grupo_Subgrupo
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' If FrmLoad reports failure, the form closes during its own load. An exception in this
    ''' handler is discarded.
    ''' </summary>
    Private Sub FRM_Cadastro_Grupo_Subgrupo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not FrmLoad() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Cadastro_Grupo_Subgrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Record navigation works only when no entry is in progress, so PageUp/PageDown cannot
            ' leave a new record half typed. Escape is checked on its own and works in both
            ' states.
            If Not ComGravacao Then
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
                FrmClose()
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtOrdem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrdem.KeyDown
        Try
            ' Enter moves focus by record type: a group goes on to the full-order checkbox, while
            ' a subgroup skips it and goes to the display checkbox.
            If e.KeyCode = Keys.Enter Then
                If chkGrupo.Checked Then
                    chkPedidoCompleto.Focus()
                Else
                    chkExibir.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "Funções Formulário"

    ''' <summary>
    ''' When the quick-search box has text, FiltraGrade is used and the database is not reloaded.
    ''' Otherwise the grid is loaded from Grupo_Subgrupo_Carrega_Grade for the current store. The
    ''' result is True once loading succeeds, even if no rows came back; in that case focus goes to
    ''' the search box.
    ''' </summary>
    Private Function PreencheGrade() As Boolean
        PreencheGrade = False
        Try
            If Me.txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                PreencheGrade = True
                Exit Function
            End If

            If Not GridLoadModulo(Config.ConexaoDados, GridControl2, "Execute Grupo_Subgrupo_Carrega_Grade " & crtNumero(ConfigLoja), Config.TemWEB) Then
                PreencheGrade = False
                Exit Function
            End If

            PreencheGrade = True
            FrmEvento()

            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            GridControl2.Visible = True
            GridControl2.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' This block runs only when the first block reached its end or threw, because the early
        ' exits above leave the function. It tries to refocus the row saved in arzRow and ignores
        ' a row handle that cannot be applied.
        Try
            GridView2.FocusedRowHandle = CInt(arzRow)
        Catch ex As Exception

        End Try

    End Function

    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try

            FrmClear()
            ComGravacao = False

            ' The search mode starts on the first option every time the form loads.
            cBoxPesquisa.SelectedIndex = 0

            ' The phase list is built from FaseConsumoMesa in Ordem order, with column 1 as each
            ' pair's key and column 0 as its value. A blank pair goes first so a record can be
            ' saved with no phase. Without the license, the label and the list are hidden.
            If Config.Licenca_iRestaurante Then
                Dim _SQL As String = "SELECT * FROM FaseConsumoMesa ORDER BY Ordem"
                Dim ds As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, _SQL, False, False)
                Dim listaResult = (From c As DataRow In ds.Tables(0).Rows
                                   Select New KeyValuePair(Of String, String)(c(1).ToString(), c(0).ToString())).ToList()

                listaResult.Insert(0, New KeyValuePair(Of String, String)("", ""))
                cbFase.DataSource = listaResult
            Else
                lblFase.Visible = False
                cbFase.Visible = False
            End If

            ' In web mode the grid is not filled at load and btRestaurar stays as the designer set
            ' it.
            If Not Config.TemWEB Then
                btRestaurar.Visible = True

                If Not PreencheGrade() Then
                    FrmLoad = False
                    Exit Function
                End If

                If GridView2.RowCount <> 0 Then
                    arzRow = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(CInt(arzRow), "Código"), False)
                End If
            End If

            ' When the grid has no data rows (for example when web mode skipped filling it), the
            ' form opens straight into entry mode. ComLoad True makes a missing insert permission
            ' fail without a message.
            If GridView2.DataRowCount = 0 Then
                ComeçaGravação(True)
            End If

            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Puts the menu into entry mode: the new button's caption changes, Cancel is enabled on F4,
    ''' and Save and Delete are disabled and lose their shortcuts.
    ''' </summary>
    Private Sub FrmDisabled()   '(+) Desabilita Botões
        Try
            With Me

                .btnMenuNovo.Caption = "Gravar Nova Ficha"
                .btnMenuCancelar.Enabled = True
                .btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F4)
                .btnMenuGravar.Enabled = False
                .btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)

                .btnMenuExcluir.Enabled = False
                .btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)

            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses FrmDisabled for browsing: Cancel is disabled with no shortcut, Save is on F5 and
    ''' Delete is on F6.
    ''' </summary>
    Private Sub FrmEnabled()    '(+) Habilita Botões
        Try
            With Me

                .btnMenuNovo.Caption = "Inserir Nova Ficha"
                .btnMenuCancelar.Enabled = False
                .btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)
                .btnMenuGravar.Enabled = True
                .btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F5)

                .btnMenuExcluir.Enabled = True
                .btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F6)

            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Needs the arzInsert permission. If it is missing, the function returns False; the denial
    ''' message is shown only when the call does not come from form load.
    ''' </summary>
    Private Function ComeçaGravação(ByVal ComLoad As Boolean) As Boolean
        ComeçaGravação = False
        Try

            If Not arzInsert Then
                If ComLoad Then
                    ComeçaGravação = False
                Else
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                End If
                Exit Function
            End If

            ComGravacao = True

            FrmDisabled()
            FrmClear()

            ' A new record starts with both type boxes unchecked and display on. The user must
            ' pick group or subgroup, because the duplicate and order checks skip a record with
            ' neither type.
            chkGrupo.Checked = False
            chkExibir.Checked = True
            chkPedidoCompleto.Checked = False
            chkSubgrupo.Checked = False

            LimpaeFoco(chkGrupo, False)
            ComeçaGravação = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Entry mode ends before anything else, so the buttons are restored even if the steps below
    ''' fail. The saved record is reselected by arzGUID. In web mode the grid is cleared instead of
    ''' reloaded.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        FinalizaGravacao = False
        Try
            ComGravacao = False
            FrmEnabled()

            If Not SelecionaRegistro(arzGUID, True) Then
                FinalizaGravacao = False
                Exit Function
            End If

            If Config.TemWEB Then
                GridControl2.DataSource = Nothing
                Exit Function
            End If

            If Not PreencheGrade() Then
                FinalizaGravacao = False
                Exit Function
            End If

            ' Linear scan that focuses the first grid row whose Código matches the code now shown
            ' in lblCodigo, so the saved record stays selected after the reload.
            If GridView2.RowCount <> 0 Then
                For I As Integer = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(I, "Código") = Me.lblCodigo.Text Then
                        GridView2.FocusedRowHandle = I
                        Exit For
                    End If
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Both checks return True on conflict, and either one stops the insert. Each new record gets a
    ''' new GUID in arzGUID, which FinalizaGravacao later uses to reselect it.
    ''' </summary>
    Private Function CadastraRegistro() As Boolean
        CadastraRegistro = False
        Try
            Dim arzGrupo As String

            If ValidaRepetido() Then
                CadastraRegistro = False
                Exit Function
            End If

            If ValidaOrdem() Then
                CadastraRegistro = False
                Exit Function
            End If

            If chkGrupo.Checked Then
                arzGrupo = "GRUPO"
                arzGUID = Guid.NewGuid.ToString()
            Else
                arzGrupo = "SUBGRUPO"
                arzGUID = Guid.NewGuid.ToString()
            End If

            If Not ComCLS.GrupoSubgrupoInsert(Config.ConexaoDados, Me.txtDescricao.Text, Config.ConfigUsuarioNome, CStr(Now), arzGrupo, arzGUID, ConfigLoja, chkExibir.Checked, Me.txtOrdem.Text, CStr(chkPedidoCompleto.Checked), Config.TemWEB, CStr(cbFase.SelectedValue)) Then
                CadastraRegistro = False
                Exit Function
            End If

            ' Only a new subgroup calls SubgrupoTudo, with the "Descontos" argument.
            If arzGrupo = "SUBGRUPO" Then
                SubgrupoTudo(Me.txtDescricao.Text, "Descontos")
            End If

            CadastraRegistro = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Try
            ' The argument order must match Grupo_Subgrupo_Update_Registro: description, user,
            ' current time, type, code, store, display flag, order, full-order flag and phase.
            Dim SQL As String = String.Empty
            SQL += "Execute Grupo_Subgrupo_Update_Registro "
            SQL += crtTexto(Me.txtDescricao.Text)
            SQL += "," & crtTexto(Config.ConfigUsuarioNome)
            SQL += "," & crtData(CStr(Now))
            If chkGrupo.Checked Then
                SQL += "," & crtTexto("GRUPO")
            Else
                SQL += "," & crtTexto("SUBGRUPO")
            End If

            SQL += "," & crtNumero(Me.lblCodigo.Text)
            SQL += "," & crtNumero(ConfigLoja)
            SQL += "," & CStr(crtBooleano(Me.chkExibir.Checked))
            SQL += "," & crtNumero(Me.txtOrdem.Text)
            SQL += "," & CStr(crtBooleano(Me.chkPedidoCompleto.Checked))
            SQL += "," & crtTexto(CStr(cbFase.SelectedValue))

            Dim validous As Boolean = False
            Dim validobsgs As Boolean = False
            Dim validodsgs As Boolean = False

            ' Descriptions are compared after trimming, so changing "Bebidas" to "Bebidas " counts
            ' as no rename. No rename checks run and no cascade is built, but the untrimmed text
            ' is still saved by the procedure call.
            If Me.txtDescricao.Text.Trim() <> TextoOriginal.Trim() Then
                If ValidaRepetido() Then
                    UpdateRegistro = False
                    Exit Function
                End If

                ' A description in use in Estoque needs confirmation; No is the default button,
                ' and answering No cancels the whole update.
                If ValidaUsado(TextoOriginal, "Estoque") Then
                    validous = True
                    If Me.chkGrupo.Checked Then
                        If MsgBox("Este grupo esta sendo usado no cadastro de produtos, se sua descrição for modificada todos os produtos também serão, deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                            UpdateRegistro = False
                            Exit Function
                        End If
                    Else
                        If MsgBox("Este subgrupo esta sendo usado no cadastro de produtos, se sua descrição for modificada todos os produtos também serão, deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                            UpdateRegistro = False
                            Exit Function
                        End If
                    End If

                End If

                ' ValidaUsado returns False for these two tables unless the subgroup box is
                ' checked, so only subgroup renames reach them.
                If ValidaUsado(TextoOriginal, "Observações Subgrupos") Then
                    validobsgs = True
                End If

                If ValidaUsado(TextoOriginal, "Descontos Subgrupos") Then
                    validodsgs = True
                End If

            End If

            ' The order is checked only when its number changed. For example, an original order of
            ' 3 with "3" typed skips the check, while "4" runs ValidaOrdem.
            If CDbl2(Me.txtOrdem.Text) <> CDbl(OrdemOriginal) Then
                If ValidaOrdem() Then
                    UpdateRegistro = False
                    Exit Function
                End If
            End If

            ' The record update and the cascade are sent together in one transaction, so either
            ' both are saved or neither is.
            Dim SQLRegistro As String = SQL

            ' SQL is reused to collect the cascade statements after the procedure call has been
            ' kept in SQLRegistro.
            SQL = Nullo

            ' The Estoque rename is limited to the current store. The observation and discount
            ' renames below have no store filter.
            If validous = True Then
                If Me.chkGrupo.Checked Then
                    SQL = SQL & " UPDATE [Estoque] SET [Grupo] = " & crtTexto(Me.txtDescricao.Text) & " WHERE [Grupo] = " & crtTexto(TextoOriginal) & " AND [Loja] = " & crtNumero(ConfigLoja)
                Else
                    SQL = SQL & " UPDATE [Estoque] SET [Subgrupo] = " & crtTexto(Me.txtDescricao.Text) & " WHERE [Subgrupo] = " & crtTexto(TextoOriginal) & " AND [Loja] = " & crtNumero(ConfigLoja)
                End If
            End If

            If validobsgs = True Then
                SQL = SQL & " UPDATE [Observações Subgrupos] SET [Subgrupo] = " & crtTexto(Me.txtDescricao.Text) & " WHERE [Subgrupo] = " & crtTexto(TextoOriginal)
            End If

            If validodsgs = True Then
                SQL = SQL & " UPDATE [Descontos Subgrupos] SET [Subgrupo] = " & crtTexto(Me.txtDescricao.Text) & " WHERE [Subgrupo] = " & crtTexto(TextoOriginal)
            End If

            ' When no table used the old name, only the record update is sent.
            SQL = "SET XACT_ABORT ON; BEGIN TRANSACTION; " & SQLRegistro & ";" & SQL & " COMMIT TRANSACTION; SET XACT_ABORT OFF;"
            ' FrmEvento runs only after the batch succeeds.
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, SQL, Config.TemWEB, True, False) Then
                UpdateRegistro = False
                Exit Function
            End If

            FrmEvento()

            UpdateRegistro = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True after showing a message when another record in this store has the same
    ''' description and the same type. A record with neither type box checked is not checked.
    ''' </summary>
    Private Function ValidaRepetido() As Boolean
        ValidaRepetido = False
        Try
            Dim SQL As String = "SELECT [Descrição] FROM [Grupo Subgrupo] WHERE [Descrição] = '" & Replace(txtDescricao.Text, "'", "''") & "' "
            If chkGrupo.Checked Then
                SQL += "AND [Grupo] = 'GRUPO' "
            ElseIf chkSubgrupo.Checked Then
                SQL += "AND [Grupo] = 'SUBGRUPO' "
            Else
                ValidaRepetido = False
                Exit Function
            End If

            SQL = SQL & "AND [Loja] = " & crtNumero(ConfigLoja)

            ' A False result from ProcuraCampos1 is treated as no match, so no duplicate is
            ' reported.
            If Not ComCLS.ProcuraCampos1("Descrição", Config.ConexaoDados, SQL, Config.TemWEB) Then
                ValidaRepetido = False
                Exit Function
            End If

            If chkGrupo.Checked Then
                MsgBox("Existe um outro grupo com essa descrição !", MsgBoxStyle.Exclamation, Config.paf_nome)
                ValidaRepetido = True
                Exit Function
            End If

            MsgBox("Existe um outro subgrupo com essa descrição !", MsgBoxStyle.Exclamation, Config.paf_nome)
            ValidaRepetido = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reports whether arzTexto appears in the chosen table, choosing the column by record type.
    ''' Estoque is filtered by store and can be checked for groups or subgroups. The two subgroup
    ''' tables are checked only for subgroups. An unknown table name gives False.
    ''' </summary>
    Private Function ValidaUsado(ByVal arzTexto As String, ByVal TableName As String) As Boolean
        ValidaUsado = False
        Try

            Dim SQL As String

            Select Case TableName
                Case "Estoque"
                    If Me.chkGrupo.Checked Then
                        SQL = "SELECT DISTINCT([Grupo]) as [Descricao] FROM [Estoque] WHERE [Grupo] = '" & Replace(arzTexto, "'", "''") & "' AND [Loja] = " & crtNumero(ConfigLoja)
                    ElseIf Me.chkSubgrupo.Checked Then
                        SQL = "SELECT DISTINCT([Subgrupo]) as [Descricao] FROM [Estoque] WHERE [Subgrupo] = '" & Replace(arzTexto, "'", "''") & "' AND [Loja] = " & crtNumero(ConfigLoja)
                    Else
                        ValidaUsado = False
                        Exit Function
                    End If
                Case "Observações Subgrupos"
                    If Me.chkSubgrupo.Checked Then
                        SQL = "SELECT DISTINCT([Subgrupo]) as [Descricao] FROM [Observações Subgrupos] WHERE [Subgrupo] = '" & Replace(arzTexto, "'", "''") & "'"
                    Else
                        ValidaUsado = False
                        Exit Function
                    End If
                Case "Descontos Subgrupos"
                    If Me.chkSubgrupo.Checked Then
                        SQL = "SELECT DISTINCT([Subgrupo]) as [Descricao] FROM [Descontos Subgrupos] WHERE [Subgrupo] = '" & Replace(arzTexto, "'", "''") & "'"
                    Else
                        ValidaUsado = False
                        Exit Function
                    End If
                Case Else
                    ValidaUsado = False
                    Exit Function
            End Select

            If ComCLS.ProcuraCampos1("Descricao", Config.ConexaoDados, SQL, Config.TemWEB) Then
                ValidaUsado = True
            Else
                ValidaUsado = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Order 0 is never checked, so any number of records can share it. Otherwise the function
    ''' returns True after a warning when another record of the same type in this store already uses
    ''' the number.
    ''' </summary>
    Private Function ValidaOrdem() As Boolean
        ValidaOrdem = False
        Try
            If CDbl2(Me.txtOrdem.Text) = 0 Then
                ValidaOrdem = False
                Exit Function
            End If

            Dim SQL As String = "SELECT [Ordem] FROM [Grupo Subgrupo] WHERE [Ordem] = " & crtNumero(Me.txtOrdem.Text)
            If chkGrupo.Checked Then
                SQL += " AND [Grupo] = 'GRUPO' "
            ElseIf chkSubgrupo.Checked Then
                SQL += " AND [Grupo] = 'SUBGRUPO' "
            Else
                ValidaOrdem = False
                Exit Function
            End If

            SQL = SQL & "AND [Loja] = " & crtNumero(ConfigLoja)

            If Not ComCLS.ProcuraCampos1("Ordem", Config.ConexaoDados, SQL, Config.TemWEB) Then
                ValidaOrdem = False
                Exit Function
            End If

            If chkGrupo.Checked Then
                MontaMsgBox("Existe um grupo com essa ordenação !", ENumMsg.Msg_Warning, Config.paf_nome)
                ValidaOrdem = True
                Exit Function
            End If

            MontaMsgBox("Existe um subgrupo com essa ordenação !", ENumMsg.Msg_Warning, Config.paf_nome)
            ValidaOrdem = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

End Class
