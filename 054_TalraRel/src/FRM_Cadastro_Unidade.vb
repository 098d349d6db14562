' Maintains unit records, each with an id, an abbreviation and a description, by pairing a
' DevExpress grid list with an edit panel. The list is loaded or filtered through stored
' procedures. Row selection feeds seleciona, which fills the panel. Insert, update and delete each
' check a permission flag that the caller sets through the setters. The gravando flag switches the
' form between browsing and insert mode and gates navigation, grid clicks and closing. The linha
' field carries the current grid row between list reloads, navigation and deletion.
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados.Util
Imports Util

Public Class FRM_Cadastro_Unidade

    ''' <summary>
    ''' The three permission flags start as False, so every insert, save and delete is refused until
    ''' the caller sets them through the setters.
    ''' </summary>
    Private inserir As Boolean
    Private gravar As Boolean
    Private excluir As Boolean
    ''' <summary>
    ''' Grid row handle of the record shown in the panel; lista refocuses this row after each
    ''' reload, and proximo, BotaoCancela and BotaoExcluir read or move it.
    ''' </summary>
    Private linha As Double
    ''' <summary>
    ''' True while a new record is being typed; navigation, grid selection and closing are blocked
    ''' while it is set.
    ''' </summary>
    Private gravando As Boolean = False
    ''' <summary>
    ''' Lets the Paint handler place the initial focus only once, on the first paint.
    ''' </summary>
    Private abriu As Boolean = True

    ''' <summary>
    ''' Call the setters before the form loads, because abre may enter insert mode at once when the
    ''' list is empty, and iniciaGravando reads inserir.
    ''' </summary>
    Public Sub setInserir(ByVal inserir As Boolean)
        Me.inserir = inserir
    End Sub

    Public Sub setGravar(ByVal gravar As Boolean)
        Me.gravar = gravar
    End Sub

    Public Sub setExcluir(ByVal excluir As Boolean)
        Me.excluir = excluir
    End Sub

    ''' <summary>
    ''' When abre returns False, the form closes as soon as it has loaded.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)
        If abre() = False Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the list must be loaded before a row can be selected, and the lock setting is
    ''' read only after the panel is filled. Any failure returns False, which closes the form.
    ''' </summary>
    Private Function abre() As Boolean
        Try
            limpa()
            gravando = False
            ' Setting the index raises SelectedIndexChanged, so criterio clears the search box and
            ' sets a 50-character limit before lista runs. With the box empty, lista loads the
            ' full list rather than filtering.
            cBoxPesquisa.SelectedIndex = 1
            If lista() = False Then
                abre = False
                Exit Function
            End If
            If GridView2.RowCount <> 0 Then
                linha = GridView2.GetSelectedRows()(0)
                seleciona(GridView2.GetRowCellDisplayText(linha, "id"))
            End If
            ' With no rows, the form opens straight into insert mode; abertura True keeps a
            ' missing insert permission silent instead of showing a denial.
            If GridView2.DataRowCount = 0 Then
                iniciaGravando(True)
            End If
            ' A failed read of the lock setting aborts the opening.
            If ComCLS.CampoOptional(Config.ConexaoMDB, "SELECT [Bloqueia Unidades] FROM [Configurações Controles]", False, True, "Bloqueia Unidades") = False Then
                abre = False
                Exit Function
            End If
            ' For this user code the lock is skipped and the form opens fully editable.
            If Config.ConfigUsuarioCodigo = "9999" Then
                LimpaeFoco(txtSigla, False)
                abre = True
                Exit Function
            End If
            ' Retorno1 is read right after the CampoOptional query, in the same way as in usando,
            ' so this check has to stay after that call.
            If CBool2(ComCLS.Retorno1) Then
                FrmBloqueado()
            End If
            LimpaeFoco(txtSigla, False)
            abre = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Locks the form for browsing: new and delete are disabled and the fields cannot be edited,
    ''' while Gravar keeps its state.
    ''' </summary>
    Private Sub FrmBloqueado()
        Try
            btnMenuNovo.Enabled = False
            btnMenuNovo.ShortCut = Shortcut.None

            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ShortCut = Shortcut.None

            txtSigla.Enabled = False : txtSigla.ReadOnly = True
            txtDescritivo.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' While a quick-search text is present, the filter is re-applied instead of loading the full
    ''' list, so a search survives saves and deletes. In that branch the result is True whatever the
    ''' filter returns.
    ''' </summary>
    Private Function lista() As Boolean
        Try
            If Me.txtBuscaRapida.Text <> "" Then
                filtra()
                lista = True
                Exit Function
            End If
            If GridLoadModulo(Config.ConexaoDados, gdvLista, "Execute Unidades_Carrega", Config.TemWEB) = False Then
                lista = False
                Exit Function
            End If
            lista = True
            ' An empty list puts the focus on the search box and skips the grid refocus.
            If GridView2.RowCount = 0 Then
                Me.txtBuscaRapida.Focus()
                lista = True
                Exit Function
            End If
            gdvLista.Visible = True
            gdvLista.Focus()
            ' Restores the focus to the row kept in linha from before the reload.
            GridView2.FocusedRowHandle = linha
            lista = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Insert-mode menu: the New button becomes the save-new action, Cancel is armed on F4, and
    ''' Gravar and Excluir are disabled with their shortcuts removed. habilita undoes each of these
    ''' changes.
    ''' </summary>
    Private Function desabilita()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"

            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ShortCut = Shortcut.F4

            btnMenuGravar.Enabled = False
            btnMenuGravar.ShortCut = Shortcut.None

            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ShortCut = Shortcut.None
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function habilita()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"

            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ShortCut = Shortcut.None

            btnMenuGravar.Enabled = True
            btnMenuGravar.ShortCut = Shortcut.F5

            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ShortCut = Shortcut.F6
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' abertura is True only on the call from abre, so a denial at load time shows no message.
    ''' </summary>
    Private Sub iniciaGravando(ByVal abertura As Boolean)
        Try
            If inserir = False Then
                If abertura = False Then
                    MsgBox("Acesso negado!", MsgBoxStyle.Critical, Config.paf_nome)
                End If
                Exit Sub
            End If
            gravando = True
            Call desabilita()
            ' Clears the panel so that the new record starts with an empty id, abbreviation and
            ' description.
            limpa()
            txtSigla.ReadOnly = False
            txtSigla.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode, reloads the list and tries to refocus the record whose id the panel
    ''' held. The id is captured first because seleciona clears lblCodigo. If no row matches, the
    ''' focused row stays where the reload left it.
    ''' </summary>
    Private Function finalizaGravando() As Boolean
        Try

            gravando = False
            habilita()
            txtSigla.ReadOnly = True
            Dim codigo_ As String = lblCodigo.Text

            seleciona(0)

            If lista() = False Then finalizaGravando = False : Exit Function
            If GridView2.RowCount <> 0 Then
                For i As Integer = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(i, "id") = codigo_ Then
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next
                seleciona(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "id"))
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when insereUnidade reports success; otherwise the focus goes back to the
    ''' abbreviation and the result stays False.
    ''' </summary>
    Private Function novo() As Boolean
        Try
            If ComCLS.insereUnidade(txtSigla.Text, txtDescritivo.Text, Config.TemWEB, True) Then novo = True : Exit Function
            txtSigla.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends only the id and the description, as in "Execute Unidades_Update
    ''' &lt;id&gt;,&lt;description&gt;", so the abbreviation is never changed by an update.
    ''' </summary>
    Private Function atualiza() As Boolean
        Try

            Dim sql_ As String

            sql_ += "Execute Unidades_Update "
            sql_ += Numero.banco(lblCodigo.Text, False)
            sql_ += "," + Texto.banco(txtDescritivo.Text, 0, False)

            If DBUtil.QueryExecuteBD(Config.ConexaoDados, sql_, Config.TemWEB, True, False) = False Then
                atualiza = False
                Exit Function
            End If

            atualiza = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the panel first, so a code with no match leaves it blank. Values come from the first
    ''' result row, and DBNull columns stay empty. The cursor is reset in Finally, even when the
    ''' query throws. The result is True only when no exception occurred.
    ''' </summary>
    Private Function seleciona(ByVal codigo As String) As Boolean
        Dim cSql As String = ""
        Dim RSrecord As DataSet
        Dim i As Integer = 0
        seleciona = False
        Try
            Cursor.Current = Cursors.WaitCursor
            limpa()
            cSql = "Execute Unidades_Seleciona " & Numero.banco(codigo, False)
            RSrecord = ComCLS.RetornaDataSet(Config.ConexaoDados, cSql, Config.TemWEB, True)
            For i = 0 To RSrecord.Tables(0).Rows.Count - 1
                If IsDBNull(RSrecord.Tables(0).Rows(0).Item("id")) = False Then
                    lblCodigo.Text = Convert.ToString(RSrecord.Tables(0).Rows(0).Item("id"))
                End If
                If IsDBNull(RSrecord.Tables(0).Rows(0).Item("unidade")) = False Then
                    txtSigla.Text = Convert.ToString(RSrecord.Tables(0).Rows(0).Item("unidade"))
                End If
                If IsDBNull(RSrecord.Tables(0).Rows(0).Item("descricao")) = False Then
                    txtDescritivo.Text = Convert.ToString(RSrecord.Tables(0).Rows(0).Item("descricao"))
                End If
            Next
            seleciona = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    Private Sub limpa()
        Try
            lblCodigo.Text = ""
            txtSigla.Text = ""
            txtDescritivo.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both fields must be non-blank after trimming. An early Exit Function leaves the Boolean
    ''' result at its default of False.
    ''' </summary>
    Private Function valida() As Boolean
        Try
            If Trim(txtSigla.Text) = "" Then
                MsgBox("Sigla em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtSigla.Focus()
                Exit Function
            End If
            If Trim(txtDescritivo.Text) = "" Then
                MsgBox("Descrição em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtDescritivo.Focus()
                Exit Function
            End If
            valida = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Works as a two-press button. Outside insert mode, it enters insert mode. Inside, it
    ''' validates, inserts, and then asks whether to keep adding records.
    ''' </summary>
    Private Function BotaoInserir() As Boolean   'Metodo de inserção
        Try
            If gravando Then
                If valida() = False Then BotaoInserir = False : Exit Function
                If novo() = False Then BotaoInserir = False : Exit Function
                Formulario.evento()
                If MsgBox("Deseja cadastrar mais fichas?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.Yes Then
                    ' Answering Yes keeps gravando True and only clears the panel and refreshes
                    ' the list, ready for the next record.
                    limpa()
                    lista()
                    txtSigla.Focus()
                Else
                    Call finalizaGravando()
                    txtBuscaRapida.Focus()
                End If
            Else
                Call iniciaGravando(False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Leaves insert mode without saving, then reloads the panel from the grid's selected row, or
    ''' leaves it blank when the grid is empty.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            gravando = False
            habilita()
            limpa()
            txtSigla.ReadOnly = True
            If GridView2.RowCount <> 0 Then
                linha = GridView2.GetSelectedRows()(0)
                Dim id_ As String = GridView2.GetRowCellDisplayText(linha, "id")
                seleciona(id_)
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The checks run in this order: a record is loaded, the user has permission, the fields
    ''' validate, and the user confirms. Only then does the update run and the list reload.
    ''' </summary>
    Private Function BotaoGravar() As Boolean   'Metodo de gravação
        Try
            If lblCodigo.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            If gravar = False Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            If valida() = False Then BotaoGravar = False : Exit Function
            If MsgBox("Gravar esta ficha?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = vbNo Then
                BotaoGravar = False
                Exit Function
            End If
            If atualiza() = False Then BotaoGravar = False : Exit Function
            lista()
            txtBuscaRapida.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The usage check runs only after the user confirms the delete. A failed check also blocks the
    ''' delete, because usando returns True on failure.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean   'Metodo de exclusão
        Try
            If lblCodigo.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            If excluir = False Then
                MsgBox("Acesso negado!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If
            If MsgBox("Deseja excluir a unidade (" + txtSigla.Text + ")?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                BotaoExcluir = False
                Exit Function
            End If
            If usando(txtSigla.Text) Then BotaoExcluir = False : Exit Function
            If ComCLS.DeletaRegistro(Config.ConexaoDados, "Execute Unidades_Delete " & Numero.banco(lblCodigo.Text, False), Config.TemWEB) = False Then BotaoExcluir = False : Exit Function

            lista()

            ' Reselects the record now at the old row. Deleting the last of 5 rows leaves 4, so
            ' handle 4 yields an empty id; linha then becomes 3 and the new last row is shown.
            If GridView2.RowCount <> 0 Then
                Dim codigo_ As String = GridView2.GetRowCellDisplayText(linha, "id")
                If codigo_ = "" Then
                    linha = GridView2.RowCount - 1
                    codigo_ = GridView2.GetRowCellDisplayText(linha, "id")
                    Me.GridView2.FocusedRowHandle = linha
                End If
                seleciona(codigo_)
                txtBuscaRapida.Focus()
                Exit Function
            End If

            ' The list is now empty, so the panel is cleared.
            limpa()
            txtBuscaRapida.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closing is refused while inserting, and otherwise needs a Yes from the user.
    ''' </summary>
    Private Sub fecha()
        Try
            If gravando Then
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                Formulario.evento()
                If MsgBox("Deseja encerrar a tela?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = vbYes Then
                    Me.Close()
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves one row down. With 4 rows and row 3 selected, 3 + 1 = 4 equals RowCount, so nothing
    ''' happens. On success, both the grid focus and linha advance.
    ''' </summary>
    Private Sub proximo()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then Exit Sub
            linha = GridView2.GetSelectedRows()(0)
            Dim Id_ As String = GridView2.GetRowCellDisplayText(linha + 1, "id")
            If Id_ = "" Then Exit Sub
            seleciona(Id_)
            GridView2.FocusedRowHandle = linha + 1
            linha = linha + 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves one row up, and does nothing when the first row is already selected.
    ''' </summary>
    Private Sub anterior()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) = 0 Then Exit Sub
            linha = GridView2.GetSelectedRows()(0)
            Dim Id_ As String = GridView2.GetRowCellDisplayText(linha - 1, "id")
            seleciona(Id_)
            GridView2.FocusedRowHandle = linha - 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A negative handle, such as a group row or no focused row, is ignored.
    ''' </summary>
    Private Sub linhaGrade()
        Try
            linha = GridView2.FocusedRowHandle
            If linha < 0 Then Exit Sub
            Dim Id_ As String = GridView2.GetRowCellDisplayText(linha, "id")
            seleciona(Id_)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        If e.KeyCode = Keys.Enter Then
            filtra()
            e.Handled = False
        End If
    End Sub

    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        txtBuscaRapida.Text = ""
        If lista() Then txtBuscaRapida.Focus() Else MsgBox("Erro no carregamento da lista!", MsgBoxStyle.Critical, Config.paf_nome) : Exit Sub
    End Sub

    ''' <summary>
    ''' Runs Unidades_Filtra with the chosen criterion's text and the search text wrapped in %, for
    ''' example "kg" becomes "%kg%". The result is never set to True.
    ''' </summary>
    Private Function filtra() As Boolean
        Try
            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Function
            End If
            If GridLoadModulo(Config.ConexaoDados, gdvLista, "Execute Unidades_Filtra " + Texto.banco(cBoxPesquisa.Text, 0, False) + "," + Texto.banco("%" + txtBuscaRapida.Text + "%", 0, False), Config.TemWEB) = False Then Exit Function
            If Me.GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        filtra()
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        criterio()
    End Sub

    ''' <summary>
    ''' Each change of criterion clears the search box. Index 0 limits input to 6 characters and
    ''' index 1 to 50.
    ''' </summary>
    Private Sub criterio()
        txtBuscaRapida.Text = ""
        Select Case cBoxPesquisa.SelectedIndex
            Case 0
                Me.txtBuscaRapida.Formatacao = 0
                txtBuscaRapida.MaxLength = 6
            Case 1
                Me.txtBuscaRapida.Formatacao = 0
                txtBuscaRapida.MaxLength = 50
        End Select
    End Sub

    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        If e.KeyCode = Keys.Left Then
            txtBuscaRapida.Focus()
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' In insert mode the grid keys do nothing. Enter loads the row and moves to the abbreviation
    ''' field, and the paging and arrow keys load the row that the key moved to.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        If gravando Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Call linhaGrade()
            txtSigla.Focus()
            e.Handled = False
            Exit Sub
        End If

        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
            Call linhaGrade()
            e.Handled = False
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Clicking the grid in insert mode only warns the user; it does not change the record.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        If gravando Then
            MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        End If
        linhaGrade()
    End Sub

    ''' <summary>
    ''' Keeps every group expanded after the grid is regrouped.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Paging works only outside insert mode. Escape always calls fecha, which itself refuses to
    ''' close while inserting.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If Not gravando Then
            If e.KeyCode = Keys.PageDown Then
                proximo()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.PageUp Then
                anterior()
                e.Handled = False
                Exit Sub
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            fecha()
            e.Handled = False
            Exit Sub
        End If
    End Sub

    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            filtra()
            e.Handled = False
        End If
    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If cBoxPesquisa.SelectedIndex = 2 Then
            filtra()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter in the description field saves: it inserts in insert mode and otherwise updates the
    ''' loaded record.
    ''' </summary>
    Private Sub txtNome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescritivo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If gravando Then
                BotaoInserir()
                e.Handled = False
                Exit Sub
            Else
                BotaoGravar()
                e.Handled = False
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' On the first paint, the focus goes to the search box when there are rows, or to the
    ''' abbreviation field for an empty list. Finally makes sure this runs only once.
    ''' </summary>
    Private Sub FRM_Cadastro_CST_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If abriu Then
                If GridView2.DataRowCount > 0 Then
                    Me.txtBuscaRapida.Focus()
                Else
                    Me.txtSigla.Focus()
                End If
            End If
        Finally
            abriu = False
        End Try
    End Sub

    ''' <summary>
    ''' Returns True, which blocks the delete, when products still use the abbreviation or the
    ''' check fails.
    ''' </summary>
    Private Function usando(ByVal sigla As String) As Boolean
        Try
            If ComCLS.CampoOptional(Config.ConexaoDados, "Execute Unidades_Usando " + Texto.banco(sigla, 0, False), Config.TemWEB, True, "QTDEREG") = False Then Return True
            ' Any count above zero means products still use the abbreviation.
            If Numero.c_double(ComCLS.Retorno1) > 0 Then
                MsgBox("Esta unidade não pode ser excluída porque está sendo usada no cadastro de produtos!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return True
        End Try
    End Function

#Region "EVENTOS DAS BARRAS DE MENU DA ESQUERDA"

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        fecha()
    End Sub

    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        If Not gravando Then
            proximo()
        End If
    End Sub

    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        If Not gravando Then
            anterior()
        End If
    End Sub

    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        BotaoInserir()
    End Sub

    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        BotaoCancela()
    End Sub

    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        BotaoGravar()
    End Sub

    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        BotaoExcluir()
    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        txtBuscaRapida.Focus()
    End Sub

#End Region

    Private Sub ValidarApenasLetras()
        Dim regex As New System.Text.RegularExpressions.Regex("^[a-zA-Z]+$")
        Dim letrasvalida As Boolean = regex.IsMatch(txtSigla.Text)

        If letrasvalida = False Then
            MsgBox("Esse campo não aceita números!", vbExclamation + vbOKOnly, Config.paf_nome)
            txtSigla.Focus()
        End If
    End Sub

    Private Sub txtSigla_Leave(sender As Object, e As EventArgs) Handles txtSigla.Leave
        If txtSigla.Text <> String.Empty Then
        End If
    End Sub
End Class
