' Drives an observation registration form: browsing and filtering a list of observations, and
' keeping the list of subgroups linked to the selected observation. The upper grid (GridView2)
' lists observations. Picking a row reads its "Código Observação" cell and loads that record
' through SelecionaRegistro, which fills txtCodigoObservacao. The lower grid
' (GridControl1/GridView1) shows the subgroups for that code, and ModoCarregamentoGrade2 reloads
' it after every insert or delete. The shared flag VariavelGravacao is True while a new item is
' being inserted; during that time navigation and row selection are blocked and subgroup edits are
' refused. Database work is sent as "Execute procedure args" strings, built with
' Formata_Numerico_Dados and Formata_Texto_Dados and run through UsarCLS helpers.
Partial Public Class FRM_Cadastro_Observacao_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

#End Region

#Region "DECLARAÇÃO DAS ROTINAS"

    ''' <summary>
    ''' Loads the observation in the focused GridView2 row. Negative row handles mean no data row is
    ''' focused, so nothing is loaded. The shared field Row is also overwritten by DeletaSubgrupo.
    ''' Any error, such as CInt failing on an empty or non-numeric cell, is silently ignored.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Dim CodigoAtual As Integer
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub
            CodigoAtual = CInt(GridView2.GetRowCellDisplayText(Row, "Código Observação"))
            SelecionaRegistro(CodigoAtual, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PowerButtonFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moving to another record is only allowed when no insertion is pending; otherwise the click
    ''' does nothing.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PowerButtonAnterior.Click
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PowerButtonProximo.Click
        Try
            If VariavelGravacao = False Then ProximoRegistro()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in the quick-search box runs the same filter as btFiltrar. Setting Handled to
    ''' False lets the key keep propagating.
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
    ''' Clears the search text and reloads the full list. On failure it shows an error and leaves
    ''' focus where it was.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If ModoCarregamentoGrade() = False Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Sub
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the filter command from the search mode. Index 0 searches by number and passes the
    ''' digits as a number. Indexes 1 and 2 wrap the text in % wildcards, so typing "frete" sends
    ''' '%frete%' and matches it anywhere in the field. The combo text is passed first, so its items
    ''' must be names the procedures accept. An empty search is rejected before any database call.
    ''' </summary>
    Private Sub FiltraGrade()
        Dim Cmd As String
        ' RotinaErro names the running routine so the error handlers below can record where a
        ' failure happened.
        UsarCLS.RotinaErro = "FiltraGrade1"
        Try
            If txtBuscaRapida.Text = "" Then
                MontaMsgBox("Use algum critério!", 2, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    Cmd = "Execute Observacoes_Filtra_Grade_Numerico " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida.Text)
                Case 1, 2
                    Cmd = "Execute Observacoes_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
            End Select
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Cmd, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados da lista!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' An empty result is reported to the user, but the grid is still left holding that
            ' empty result.
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Changes the input format to match the search mode. Code search (index 0) takes whole numbers
    ''' up to 8 characters, and the text modes take up to 50. The box is cleared first so a value
    ''' typed for the old format is not carried over.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 1, 2
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Icms
                    txtBuscaRapida.MaxLength = 50
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro9
                    txtBuscaRapida.MaxLength = 8
            End Select
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This runs on KeyUp, so by the time the row is read the grid has already moved focus for
    ''' arrow and page keys. Enter also loads the row, then moves the cursor to the name field for
    ''' editing.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    txtNomeObservacao.Focus()
                    e.Handled = False
                    Exit Sub
                End If
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A click selects the row only when no insertion is open; otherwise the user is told to finish
    ''' or cancel the insertion first.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.Click
        Try
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group after the user regroups, so the rows stay visible instead of collapsing
    ''' under their headers.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The menu buttons only hand off to the shared BotaoInserir, BotaoGravar, BotaoExcluir and
    ''' BotaoCancela routines.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuNovo.Click
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuGravar.Click
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExcluir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Form-wide shortcuts. PageDown and PageUp move between records only when no insertion is
    ''' pending. Escape closes the form in any state.
    ''' </summary>
    Private Sub FRM_Cadastro_Observacoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
    ''' Enter in the name field calls BotaoInserir while an insertion is open (VariavelGravacao
    ''' True) and BotaoGravar otherwise.
    ''' </summary>
    Private Sub txtNomeObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeObservacao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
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

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the starting focus on the first paint only; AberturaTela is then cleared so later
    ''' repaints don't take focus away. In web mode focus always goes to the search box. Otherwise
    ''' it goes to the search box when the grid has rows, or to the code field when the grid is
    ''' empty.
    ''' </summary>
    Private Sub FRM_Cadastro_Observacoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If AberturaTela = True Then
                If UsarCLS.TemWEB = True Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtCodigoObservacao.Focus()
                    End If
                End If
            End If
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the subgroup grid for the code in txtCodigoObservacao. It returns True only when the
    ''' load succeeds. Both a load failure and an exception leave the initial False.
    ''' </summary>
    Private Function ModoCarregamentoGrade2() As Boolean
        ModoCarregamentoGrade2 = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade2"
        Try
            Dim Cmd As String = ""
            Cmd = Cmd & "Execute Observacoes_Carrega_Grade_Subgrupos "
            Cmd = Cmd & Formata_Numerico_Dados(txtCodigoObservacao.Text)
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, Cmd, UsarCLS.TemWEB) = False Then
                ModoCarregamentoGrade2 = False
                Exit Function
            End If
            ModoCarregamentoGrade2 = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks what must be true before any subgroup change: no insertion in progress, and an
    ''' observation code is present. An exception returns False without a message.
    ''' </summary>
    Private Function VerificaCamposObrigatorio2() As Boolean
        VerificaCamposObrigatorio2 = False
        Try
            If VariavelGravacao = True Then
                MontaMsgBox("Conclua ou cancele a inclusão do novo item!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            If txtCodigoObservacao.Text = "" Then
                MontaMsgBox("Selecione uma observação!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            VerificaCamposObrigatorio2 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Both the button and Enter in the combo add the typed subgroup in interactive mode, which
    ''' includes the duplicate check and the grid reload.
    ''' </summary>
    Private Sub btIncluir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btIncluir.Click
        Try
            IncluirSubgrupo(cbSubgrupos.Text, True)
            cbSubgrupos.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbSubgrupos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbSubgrupos.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                IncluirSubgrupo(cbSubgrupos.Text, True)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Carrega True is the single, interactive add: it validates, rejects duplicates, inserts and
    ''' reloads the grid. Carrega False is the batch mode used by IncluirTodosSubgrupos: it only
    ''' inserts, because the caller has already validated, cleared existing rows and reloads once at
    ''' the end. When Gravar is False the user sees "Acesso negado" and the function returns False.
    ''' </summary>
    Private Function IncluirSubgrupo(ByVal Subgrupo As String, ByVal Carrega As Boolean) As Boolean
        Dim Cmd As String
        UsarCLS.RotinaErro = "IncluirSubgrupo"
        Try
            If Gravar = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            If Carrega = True Then
                If VerificaCamposObrigatorio2() = False Then
                    IncluirSubgrupo = False
                    Exit Function
                End If
                Cmd = ""
                ' The duplicate check reads cbSubgrupos.Text rather than the Subgrupo parameter.
                ' Both callers that pass Carrega True send that same combo text.
                Cmd = Cmd & "Execute Observacoes_Verifica_Subgrupo_Cadastrado "
                Cmd = Cmd & Formata_Numerico_Dados(txtCodigoObservacao.Text)
                Cmd = Cmd & "," & Formata_Texto_Dados(cbSubgrupos.Text)
                If UsarCLS.ProcuraCampoBD("Subgrupo", "", UsarCLS.ConexaoDados, Cmd, UsarCLS.TemWEB) = False Then
                    IncluirSubgrupo = False
                    Exit Function
                End If
                ' ProcuraCampoBD puts the "Subgrupo" column of the lookup into Retorno1. Any
                ' non-empty value means the pair already exists, so nothing is inserted.
                If UsarCLS.Retorno1 <> "" Then
                    MontaMsgBox("Subgrupo já cadastrado!", 2, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If
            Cmd = ""
            Cmd = Cmd & "Execute Observacoes_Inserir_Subgrupo "
            Cmd = Cmd & Formata_Numerico_Dados(txtCodigoObservacao.Text)
            Cmd = Cmd & "," & Formata_Texto_Dados(Subgrupo)
            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, Cmd, UsarCLS.TemWEB) = False Then
                IncluirSubgrupo = False
                Exit Function
            End If
            If Carrega = True Then
                If ModoCarregamentoGrade2() = False Then
                    IncluirSubgrupo = False
                    Exit Function
                End If
            End If
            IncluirSubgrupo = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub btTodos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btTodos.Click
        Try
            IncluirTodosSubgrupos()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the observation's subgroups with every subgroup listed for the store
    ''' UsarCLS.ConfigLoja. It deletes all existing links (an empty name is passed to the delete
    ''' procedure, as DeletaSubgrupo(True) does), inserts each returned name in batch mode, and
    ''' reloads the grid once at the end. If one insert fails the loop stops. The delete has already
    ''' run, so the observation keeps only the subgroups inserted before the failure.
    ''' </summary>
    Private Function IncluirTodosSubgrupos() As Boolean
        Dim Cmd As String
        UsarCLS.RotinaErro = "IncluirTodosSubgrupos"
        Try
            If Gravar = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            If VerificaCamposObrigatorio2() = False Then
                IncluirTodosSubgrupos = False
                Exit Function
            End If
            Cmd = ""
            Cmd = Cmd & "Execute Observacoes_Deleta_Subgrupo "
            Cmd = Cmd & Formata_Numerico_Dados(txtCodigoObservacao.Text)
            Cmd = Cmd & "," & Formata_Texto_Dados("")
            If UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, Cmd, UsarCLS.TemWEB) = False Then
                IncluirTodosSubgrupos = False
                Exit Function
            End If
            Cmd = ""
            Cmd = Cmd & "Execute Produtos_Carrega_Subgrupos "
            Cmd = Cmd & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            Cmd = Cmd & "," & Formata_Texto_Dados("")
            ' This read goes straight through SqlClient on ConexaoDados instead of through a
            ' UsarCLS helper. The Using block disposes the connection even when the loop exits
            ' early.
            Using TabelaRetorno As New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
                Dim ComandoRetorno As New SqlClient.SqlCommand(Cmd, TabelaRetorno)
                TabelaRetorno.Open()
                Dim inf As SqlClient.SqlDataReader
                inf = ComandoRetorno.ExecuteReader()
                Do While inf.Read()
                    If IncluirSubgrupo(inf("Subgrupo"), False) = False Then
                        IncluirTodosSubgrupos = False
                        Exit Function
                    End If
                Loop
                inf.Close()
                TabelaRetorno.Close()
            End Using
            If ModoCarregamentoGrade2() = False Then
                IncluirTodosSubgrupos = False
                Exit Function
            End If
            IncluirTodosSubgrupos = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Delete in the subgroup grid removes only the focused subgroup.
    ''' </summary>
    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                DeletaSubgrupo(False)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This menu item removes every subgroup of the current observation.
    ''' </summary>
    Private Sub PbMenuApagarTodosSubgrupos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuApagarTodosSubgrupos.Click
        Try
            DeletaSubgrupo(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Function DeletaSubgrupo(ByVal Todos As Boolean) As Boolean
        Dim Cmd As String
        UsarCLS.RotinaErro = "DeletaSubgrupo"
        Try
            If Gravar = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            If VerificaCamposObrigatorio2() = False Then
                DeletaSubgrupo = False
                Exit Function
            End If
            If Todos = False Then
                Row = GridView1.FocusedRowHandle
                Cmd = "Execute Observacoes_Deleta_Subgrupo " & Formata_Numerico_Dados(txtCodigoObservacao.Text) & "," & Formata_Texto_Dados(GridView1.GetRowCellDisplayText(Row, "Subgrupo"))
            Else
                Cmd = "Execute Observacoes_Deleta_Subgrupo " & Formata_Numerico_Dados(txtCodigoObservacao.Text) & "," & Formata_Texto_Dados("")
            End If
            Row = GridView1.FocusedRowHandle
            If UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, Cmd, UsarCLS.TemWEB) = False Then
                DeletaSubgrupo = False
                Exit Function
            End If
            If ModoCarregamentoGrade2() = False Then
                DeletaSubgrupo = False
                Exit Function
            End If
            If GridView1.RowCount = 0 Then
                cbSubgrupos.Focus()
            Else
                Row -= 1
                GridView1.FocusedRowHandle = Row
            End If
            DeletaSubgrupo = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "BOTÕES DO MENU 3"

    Private Sub PowerButtonOperacoes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PowerButtonOperacoes.Click

    End Sub

#End Region

End Class
