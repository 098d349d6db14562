' Drives a form that keeps "rua" records: it saves and deletes the record shown in the fields,
' browses the rows of GridView2, filters the grid through stored procedures, opens lookups for
' bairro and tipo rua, and sets the first focus. The main routines set UsarCLS.RotinaErro before
' their Try block, so MontaMsgErro and MontaInsertErro report which routine failed. The shared Row
' field carries a grid row handle between the navigation, reload and selection steps.
' GravandoRuaCEPArz marks an insertion in progress and blocks grid navigation while it is True.
' UsarCLS.TemWEB decides whether a save or delete reloads the list or clears the grid and fields.
Imports DevExpress.Tutorials
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data
Imports FuncoesDados

Partial Public Class FRM_Cadastro_Perfil_Usuario
    Inherits DevExpress.XtraEditors.XtraForm

#Region "ROTINAS PRINCIPAIS"

    ''' <summary>
    ''' Runs its guards in order: a record must be loaded, the Gravar permission must be set, the
    ''' required fields must pass, and the user must confirm. Only then does it call UpdateRegistro.
    ''' Any guard that fails exits early and leaves the result False.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False

        Dim Continua As Boolean

        UsarCLS.RotinaErro = "BotaoGravar1"
        Try

            If txtCodigoRua.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If Gravar = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            Continua = VerificaCamposObrigatorio()
            If Continua = False Then
                BotaoGravar = False
                Exit Function
            End If

            ' Message type 4 asks a yes/no question, and only a vbNo answer cancels the save.
            If MontaMsgBox("Gravar esta ficha?", 4, UsarCLS.paf_nome) = vbNo Then
                BotaoGravar = False
                Exit Function
            End If

            Continua = UpdateRegistro()
            If Not Continua Then
                BotaoGravar = False
                Exit Function
            End If


            ' In local mode the grid is reloaded so it shows the saved values. In web mode the
            ' fields and grid source are cleared instead, so the user must search again to see any
            ' rows.
            If UsarCLS.TemWEB = False Then
                ModoCarregamentoGrade()
            Else
                LimpaTxtTela()
                GridControl2.DataSource = Nothing
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Uses the same guard chain as BotaoGravar but checks the Excluir permission and skips the
    ''' required-field check. It deletes through the Cadastro_Ruas_Deleta_Registro procedure and
    ''' then chooses which record to show next.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False

        Dim Continua As Boolean

        UsarCLS.RotinaErro = "BotaoExcluir1"
        Try

            If txtCodigoRua.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If Excluir = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            If MontaMsgBox("Deseja excluir a rua: " & txtNomeRua.Text & "?", 4, UsarCLS.paf_nome) = vbNo Then
                BotaoExcluir = False
                Exit Function
            End If

            Continua = UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, "Execute Cadastro_Ruas_Deleta_Registro " & Formata_Texto_Dados(txtCodigoRua.Text), UsarCLS.TemWEB)
            If Not Continua Then
                BotaoExcluir = False
                Exit Function
            End If

            If UsarCLS.TemWEB = False Then

                ' The handle is taken before the reload so the cursor can stay at the same
                ' position. For example, deleting row 2 of 5 and reloading leaves row 2 holding
                ' what used to be row 3.
                Row = GridView2.FocusedRowHandle
                Continua = ModoCarregamentoGrade()
                If Not Continua Then
                    BotaoExcluir = False
                    Exit Function
                End If

                If GridView2.RowCount <> 0 Then

                    Dim Cod As Object
                    ' Row is a Double used as a grid row handle. It is reloaded from the grid in
                    ' the navigation routines, SelecionaLinhaGrid and just before the list reload.
                    Cod = GridView2.GetRowCellDisplayText(Row, "Contador")
                    ' An empty Contador text means the saved handle is past the end, which happens
                    ' when the last row was deleted. The code then falls back to the new last row.
                    ' For example, with 5 rows, deleting row 4 leaves 4 rows, row 4 reads empty,
                    ' and Row becomes 3.
                    If Cod = "" Then
                        Me.Row = Me.GridView2.RowCount - 1
                        Cod = Me.GridView2.GetRowCellDisplayText(Row, "Contador")
                        GridView2.FocusedRowHandle = Row
                    End If

                    SelecionaRegistro(Cod, False)

                Else
                    ' The list is empty after the delete, so there is no record to show and the
                    ' fields are cleared.
                    LimpaTxtTela()
                End If

            Else
                GridControl2.DataSource = Nothing
                LimpaTxtTela()
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub CloseFRM()
        Try

            ' The form refuses to close during an insertion unless CloseFinalArz is set.
            If GravandoRuaCEPArz = True And CloseFinalArz = False Then
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            Try
                ' Pending UI messages are processed before the confirmation box appears. Any
                ' failure here is ignored so that closing can still go ahead.
                Application.DoEvents()
            Catch Ex As Exception
            End Try

            If MontaMsgBox("Deseja encerrar a tela ?", 4, UsarCLS.paf_nome) = vbYes Then
                Me.Close()
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves by the first selected row, not the focused handle. It loads the next record before
    ''' moving focus to it. For example, with RowCount 10 and row 9 selected, 9 + 1 = 10, so it
    ''' exits at the end.
    ''' </summary>
    Private Sub ProximoRegistro()

        UsarCLS.RotinaErro = "ProximoRegistro1"
        Try

            If GridView2.RowCount = 0 Then
                Exit Sub
            End If

            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows()(0)

            Dim Cod As String = GridView2.GetRowCellDisplayText(Row + 1, "Contador")
            ' If the next row gives no Contador text, nothing is loaded and focus stays where it
            ' is.
            If Cod = "" Then
                Exit Sub
            End If

            SelecionaRegistro(Cod, False)

            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors ProximoRegistro backwards and stops when row 0 is selected.
    ''' </summary>
    Private Sub AnteriorRegistro()

        UsarCLS.RotinaErro = "AnteriorRegistro1"
        Try

            If GridView2.RowCount = 0 Then
                Exit Sub
            End If

            If GridView2.GetSelectedRows()(0) = 0 Then
                Exit Sub
            End If


            Row = GridView2.GetSelectedRows()(0)

            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Contador"), False)

            GridView2.FocusedRowHandle = Row - 1


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub SelecionaLinhaGrid()

        UsarCLS.RotinaErro = "SelecionaLinhaGrid1"
        Try

            Row = GridView2.FocusedRowHandle()

            ' DevExpress uses negative handles for group rows and for "no row", and those carry no
            ' record to load.
            If Row < 0 Then Exit Sub

            Dim Cod As String = GridView2.GetRowCellDisplayText(Row, "Contador")
            SelecionaRegistro(Cod, False)

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

#End Region

#Region "BARRA DE BOTOES DO FORMULÁRIO"

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            ' Navigation buttons do nothing while an insertion is in progress. These handlers
            ' swallow any exception.
            If GravandoRuaCEPArz Then Exit Sub
            AnteriorRegistro()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If GravandoRuaCEPArz Then Exit Sub
            ProximoRegistro()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "FILTRAGEM DE CONSULTAS"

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

    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            Dim X As Boolean = ModoCarregamentoGrade()
            If X = False Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", 16, UsarCLS.paf_nome)
                Exit Sub
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds an Execute call whose first argument is the criterion text shown in cBoxPesquisa, so
    ''' that text must be what the procedure expects.
    ''' </summary>
    Private Sub FiltraGrade()

        UsarCLS.RotinaErro = "FiltraGrade1"
        Try

            Dim Retorno As String
            Dim Resp As Boolean

            If txtBuscaRapida.Text = "" Then
                MontaMsgBox("Use algum critério!", 2, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            Select Case cBoxPesquisa.SelectedIndex

                Case 0
                    ' Index 0 removes hyphens and matches on a prefix. For example, "12345-678"
                    ' becomes the pattern 12345678%.
                    Retorno = "Execute Cadastro_Ruas_Filtra_Grade_Texto " & _
                    Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                    Formata_Texto_Dados(Replace(txtBuscaRapida.Text, "-", "") & "%")

                Case 4
                    ' Index 4 sends the typed value through the numeric formatter to the numeric
                    ' procedure.
                    Retorno = "Execute Cadastro_Ruas_Filtra_Grade_Numero " & _
                    Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                    Formata_Numerico_Dados(txtBuscaRapida.Text)

                Case Else
                    ' All other indexes match anywhere in the column. For example, "abc" becomes
                    ' %abc%.
                    Retorno = "Execute Cadastro_Ruas_Filtra_Grade_Texto " & _
                    Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                    Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")

            End Select

            Resp = CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Retorno, UsarCLS.TemWEB)
            If Resp = False Then
                MontaMsgBox("Erro ao carregar a lista!", 3, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' The empty-result message appears only after a successful load that returned no rows.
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

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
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
    ''' Clearing the text first stops a value typed under one format from being reused under
    ''' another. The indexes here must stay aligned with the cases in FiltraGrade.
    ''' </summary>
    Private Sub EscolheCriterio()
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    ' Nine characters fit a CEP written as eight digits plus a hyphen, which
                    ' FiltraGrade strips before searching.
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.CEP
                    txtBuscaRapida.MaxLength = 9
                Case 4
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone
                    txtBuscaRapida.MaxLength = 8
                Case 5
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Default
                    txtBuscaRapida.MaxLength = 3
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Default
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            ' The Left arrow sends focus back from the criterion list to the search box.
            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "GRADE PELVATRA"

    ''' <summary>
    ''' Runs on key-up, after the grid has already moved its focus for the navigation keys, so
    ''' SelecionaLinhaGrid reads the new row. Enter also moves focus to the code field.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If GravandoRuaCEPArz Then Exit Sub
            If e.KeyCode = Keys.Enter Then
                SelecionaLinhaGrid()
                txtCodigoRua.Focus()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                SelecionaLinhaGrid()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If GravandoRuaCEPArz Then Exit Sub
            SelecionaLinhaGrid()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            ' Expands every group after each grouping change so that rows stay visible without the
            ' user opening each group.
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "MENU"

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

    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' PageDown and PageUp step through records only when no insertion is in progress.
            ' Escape always goes through CloseFRM, which applies its own insertion check.
            If GravandoRuaCEPArz = False Then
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
                CloseFRM()
                e.Handled = False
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

    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Acts only when criterion index 2 is selected, and then runs the same filter as the
            ' search box.
            If cBoxPesquisa.SelectedIndex <> 2 Then Exit Sub
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "ROTINAS DE FOCO CFG LOGIN"

    Private Sub FRM_Cadastro_Estoque_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Sets the first focus once. The search box gets it in web mode or when the grid has
            ' rows; otherwise tipo rua gets it, so a new entry can start at once.
            If AberturaTela Then
                If UsarCLS.TemWEB Then
                    LimpaeFoco(txtBuscaRapida, False)
                Else
                    If CloseFinalArz Then
                        LimpaeFoco(txtTipoRua, False)
                    Else
                        If GridView2.DataRowCount > 0 Then
                            LimpaeFoco(txtBuscaRapida, False)
                        Else
                            LimpaeFoco(txtTipoRua, False)
                        End If
                    End If
                End If
            End If

            ' Clearing the flag on every paint stops later repaints from moving focus again.
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "ROTINAS SUBMIT"

    Private Sub txtObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObservacao.KeyDown
        Try
            ' Enter in the last field submits the form: it inserts during an insertion and saves
            ' an existing record otherwise.
            If e.KeyCode = Keys.Enter Then
                If GravandoRuaCEPArz Then
                    BotaoInserir()
                    e.Handled = False
                    Exit Sub
                Else
                    BotaoGravar()
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBairro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBairro.KeyDown
        Try
            ' Enter opens the lookup only when the field is empty, while F2 always opens it.
            If e.KeyCode = Keys.Enter And txtBairro.Text = "" Then
                ProcuraBairroFRM()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                ProcuraBairroFRM()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Function ProcuraBairroFRM() As Boolean
        ProcuraBairroFRM = False

        UsarCLS.RotinaErro = "ProcuraBairroFRM"
        Try
            ' Clears the extra return slots so values left by an earlier lookup cannot fill this
            ' form.
            UsarCLS.Retorno2 = ""
            UsarCLS.Retorno3 = ""
            UsarCLS.Retorno4 = ""
            UsarCLS.Retorno5 = ""

            TelaEscolheItem("Bairro", txtBairro, "")
            ' An empty Retorno1 is treated as no selection, and the taxa field is left unchanged.
            If UsarCLS.Retorno1 = "" Then
                ProcuraBairroFRM = False
                Exit Function
            End If

            ' Retorno2 is converted with CDblMister and shown as a price in txtTaxaEntrega. Focus
            ' then moves on to the city field.
            txtTaxaEntrega.Text = FormataPreco(CDblMister(UsarCLS.Retorno2))

            LimpaeFoco(txtCidade, False)

            ProcuraBairroFRM = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub txtTipoRua_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTipoRua.KeyDown
        Try
            ' Uses the same pattern as the bairro field: Enter on an empty field or F2 opens the
            ' lookup.
            If e.KeyCode = Keys.Enter And txtTipoRua.Text = "" Then
                TelaEscolheItem("Tipo Rua", txtTipoRua, "")
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Tipo Rua", txtTipoRua, "")
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "DIVERSOS"

    Private Sub PowerButtonOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonOperacoes.Click
    End Sub

    Private Sub PbMenuMapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMapa.Click

        ' Empty city and state fields are filled from the configured defaults. These are real
        ' writes into the form fields, not just into the map address.
        If txtCidade.Text = "" Then
            txtCidade.Text = UsarCLS.ConfigCidade
        End If
        If txtUF.Text = "" Then
            txtUF.Text = UsarCLS.ConfigEstado
        End If

        ' The address takes the form rua, two spaces, hyphen, bairro, hyphen, city, comma, state;
        ' for example "X  - Y - Z,SP". This routine has no Try block, so exceptions here reach the
        ' caller.
        ArmazenaEnderecoMapa = txtNomeRua.Text & "  - " & txtBairro.Text & " - " & txtCidade.Text & "," & txtUF.Text
        TelaMapaGoogle()
    End Sub

#End Region

End Class
