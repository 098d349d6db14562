' Handles the button, navigation and grid events of a record-maintenance form whose grid is filled
' through FrmGrade or the Mapa_Resumo_Filter procedure, and whose records are deleted through
' Mapa_Resumo_Delete. Insertion takes two steps: the first BotaoInserir call only enters the
' ComGravacao recording mode, and a later call validates the fields and passes them to
' UsarCLS.MapaResumoInsert. Editing and deleting need a selected record whose chkManual box is
' checked and the matching arzUPDATE or arzDELETE permission. The arzRow field carries the current
' grid row between navigation, selection and deletion. In web mode (UsarCLS.TemWEB) the grid is
' emptied after each change instead of being reloaded.
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.FuncoesDados
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Suas Funções"

#Region "Botões"
    ''' <summary>
    ''' Returns True only after a successful insert. The first call outside recording mode just
    ''' starts recording and returns False, so the user presses New once to open an empty entry and
    ''' again to save it.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        Try
            ' Starting recording here is what makes the navigation handlers and FrmClose refuse to
            ' act until the entry is saved or cancelled.
            If ComGravacao = False Then
                'ComeçaGravando
                ComeçaGravando(False)
                Exit Function
            End If
            ' A validation failure returns without ending recording, so the user can correct the
            ' fields and press again.
            If ValidaCampos() = False Then Return False
            FrmEvento()
            ' The insert receives the field texts as strings in a fixed positional order. Each
            ' date box is joined to its time box with one space, so a date text and a time text
            ' become one "date time" string. The literal 0, False, True, "" and "s" arguments are
            ' passed as written. Any field added here must sit at the position MapaResumoInsert
            ' expects, or every later value shifts into the wrong parameter.
            FrmNullo()
            'Se tiver web...chama procedimento dinâmico
            If Not UsarCLS.MapaResumoInsert(UsarCLS.ConexaoDados, _
                                         UsarCLS.TemWEB, _
                                         txtDataMovimento.Text, _
                                         txtNumeroSerieECF.Text, _
                                         "", _
                                         txtTipoECF.Text, _
                                         txtMarcaECF.Text, _
                                         txtModeloECF.Text, _
                                         txtVersaoSoftwareBasico.Text, _
                                         txtDataSoftwareBasico.Text & Space(1) & txtHoraSoftwareBasico.Text, _
                                         txtNumeroECF.Text, _
                                         txtNumeroOrdemUsuario.Text, _
                                         txtCRZ.Text, _
                                         txtCOO.Text, _
                                         txtCRO.Text, _
                                         txtDataEmissaoZ.Text & Space(1) & txtHoraEmissaoZ.Text, _
                                         txtVendaBruta.Text, _
                                         txtTotalizadorGeral.Text, _
                                         False, _
                                         txtTP01.Text, _
                                         txtTP02.Text, _
                                         txtTP03.Text, _
                                         txtTP04.Text, _
                                         txtTP05.Text, _
                                         txtTP06.Text, _
                                         txtTP07.Text, _
                                         txtTP08.Text, _
                                         txtTP09.Text, _
                                         txtTP10.Text, _
                                         txtTP11.Text, _
                                         txtTP12.Text, _
                                         txtTP13.Text, _
                                         txtTP14.Text, _
                                         txtTP15.Text, _
                                         txtTP16.Text, _
                                         cbTP01.Text, _
                                         cbTP02.Text, _
                                         cbTP03.Text, _
                                         cbTP04.Text, _
                                         cbTP05.Text, _
                                         cbTP06.Text, _
                                         cbTP07.Text, _
                                         cbTP08.Text, _
                                         cbTP09.Text, _
                                         cbTP10.Text, _
                                         cbTP11.Text, _
                                         cbTP12.Text, _
                                         cbTP13.Text, _
                                         cbTP14.Text, _
                                         cbTP15.Text, _
                                         cbTP16.Text, _
                                         txtCalculoBaseTP01.Text, _
                                         txtCalculoBaseTP02.Text, _
                                         txtCalculoBaseTP03.Text, _
                                         txtCalculoBaseTP04.Text, _
                                         txtCalculoBaseTP05.Text, _
                                         txtCalculoBaseTP06.Text, _
                                         txtCalculoBaseTP07.Text, _
                                         txtCalculoBaseTP08.Text, _
                                         txtCalculoBaseTP09.Text, _
                                         txtCalculoBaseTP10.Text, _
                                         txtCalculoBaseTP11.Text, _
                                         txtCalculoBaseTP12.Text, _
                                         txtCalculoBaseTP13.Text, _
                                         txtCalculoBaseTP14.Text, _
                                         txtCalculoBaseTP15.Text, _
                                         txtCalculoBaseTP16.Text, _
                                         txtNumeroCaixa.Text, _
                                         UsarCLS.ConfigLoja, _
                                         txtTotalizadorIsencaoICMS.Text, _
                                         txtTotalizadorNaoIncidenciaICMS.Text, _
                                         txtTotalizadorSubstituicaoTributariaICMS.Text, _
                                         txtTotalizadorIsencaoISSQN.Text, _
                                         txtTotalizadorNaoIncidenciaISSQN.Text, _
                                         txtTotalizadorSubstituicaoTributariaISSQN.Text, _
                                         txtTotalizadorDescontoICMS.Text, _
                                         txtTotalizadorDescontoISSQN.Text, _
                                         txtTotalizadorAcrescimosICMS.Text, _
                                         txtTotalizadorAcrescimosISSQN.Text, _
                                         txtTotalizadorCancelamentoICMS.Text, _
                                         txtTotalizadorCancelamentoISSQN.Text, _
                                         0, _
                                         txtTotalizadorSangria.Text, _
                                         txtTotalizadorSuprimento.Text, _
                                         0, _
                                         0, _
                                         0, _
                                         "s", _
                                         UsarCLS.ConfigCNPJ, _
                                         UsarCLS.ConfigIE, _
                                         txtVendaLiquida.Text, _
                                         False, _
                                         True) Then Return False
            ' The result is set before the follow-up question, so a successful insert returns True
            ' whatever the user answers.
            BotaoInserir = True
            FrmNullo()
            FrmEvento()
            ' No ends recording and returns focus to the quick search. Yes skips FinalizaGravacao,
            ' clears the fields and puts the cursor on the first data field for the next entry.
            If MsgBox("Deseja cadastrar outro registro ?", MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                'Termina Gravação
                FinalizaGravacao()
                LimpaeFoco(txtBuscaRapida, False)
            Else
                'Limpa tudo
                FrmNullo()
                FrmClear()
                'Caso seja WEB 
                If Not UsarCLS.TemWEB Then
                    'Carrega Grade
                    FrmGrade()
                    LimpaeFoco(txtDataMovimento, False)
                Else
                    ' In web mode the grid is emptied rather than reloaded, which matches
                    ' BotaoGravar and BotaoExcluir.
                    GridControl2.DataSource = Nothing
                    LimpaeFoco(txtDataMovimento, False)
                End If
            End If
        Catch Ex As Exception
            ' After an exception the function still returns its default value, False.
            MsgBox(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Leaves recording mode and re-enables the form. It then reloads the record of the selected
    ''' grid row so that the fields match the grid again after an abandoned entry.
    ''' </summary>
    Private Function BotaoCancela() As Boolean
        Try
            ComGravacao = False
            FrmEnabled()
            FrmClear()
            ' A nonzero RowCount converts to True. With an empty grid the form just stays cleared.
            If GridView2.RowCount Then
                ' Only the first selected row is used, and its arzRow becomes the row that later
                ' navigation moves from.
                arzRow = GridView2.GetSelectedRows()(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow, "ID"), False)
            End If
            LimpaeFoco(txtBuscaRapida, False)
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The guards run in a fixed order: a record must be loaded, it must be a manual one, and the
    ''' user needs update permission. Only then are the fields validated and the user asked to
    ''' confirm. Each guard exits with False without touching the data.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Try
            'Bote a validação do que você acha necessário...exemplo abaixo
            'Não deixe essa baboseira !
            If SeVazio(lblID.Text) Then
                MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If chkManual.Checked = False Then
                MsgBox("Não é possível alterar esse registro, apenas registros inseridos manualmente são permitidos !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If arzUPDATE = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If


            If ValidaCampos() = False Then Return False
            FrmEvento()
            FrmNullo()

            ' Answering No returns False after FrmEvento and FrmNullo have already run on the
            ' fields.
            If MsgBox("Gravar esse registro ?", MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then Exit Function
            'Grava o Registro
            If Not UpdateRegistro() Then Return False
            ' The desktop path reloads the grid and the web path clears the fields and grid. Both
            ' paths leave focus in the quick search box.
            BotaoGravar = True
            'Se tiver web não carrega grade
            If Not UsarCLS.TemWEB Then
                'Carrega Grade
                FrmGrade()
                LimpaeFoco(txtBuscaRapida, False)
            Else
                FrmClear()
                GridControl2.DataSource = Nothing
                LimpaeFoco(txtBuscaRapida, False)
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same guard order as BotaoGravar, but with delete permission. After deleting, it
    ''' tries to keep the user near the same position in the grid.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim varID As String
        BotaoExcluir = False
        Try
            'Bote a validação do que você acha necessário...exemplo abaixo
            'Não deixe essa baboseira!
            If SeVazio(lblID.Text) Then
                MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If chkManual.Checked = False Then
                MsgBox("Não é possível excluir esse registro, apenas registros inseridos manualmente são permitidos !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            If arzDELETE = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            ' DefaultButton2 makes No the default answer. The ID text is passed through crtNumero
            ' and appended to the Mapa_Resumo_Delete command string.
            If MsgBox("Deseja excluir esse registro ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then Return False
            'Deleta o Registro
            If Not UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, "Execute Mapa_Resumo_Delete " & crtNumero(lblID.Text), UsarCLS.TemWEB) Then Return False
            'Caso seja WEB
            If UsarCLS.TemWEB Then
                GridControl2.DataSource = Nothing
                FrmClear()
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            Else
                'Se tiver dados carrega grade...caso contrário limpa a tela
                If Not FrmGrade() Then Return False
                If GridView2.RowCount = 0 Then
                    'Caso não tenha mais dados, limpa a bagaça
                    FrmClear()
                    LimpaeFoco(txtBuscaRapida, False)
                    Exit Function
                End If
                FrmNullo()
                ' arzRow still holds the index of the deleted row. If that index is past the end
                ' of the reloaded grid, its ID text is empty and the last row is used. Example:
                ' with 3 rows, deleting index 2 leaves 2 rows, index 2 gives an empty ID, so
                ' arzRow becomes 1.
                varID = GridView2.GetRowCellDisplayText(arzRow, "ID")
                If SeVazio(varID) Then
                    arzRow = GridView2.RowCount - 1
                    varID = GridView2.GetRowCellDisplayText(arzRow, "ID")
                End If
                ' The grid focus moves to the chosen row before its record loads, so the grid and
                ' the fields show the same record.
                GridView2.FocusedRowHandle = arzRow
                If Not SelecionaRegistro(varID, False) Then Return False
                LimpaeFoco(txtBuscaRapida, False)
            End If
            Return True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Closing is refused while recording, so an unsaved entry can't be lost by closing. Otherwise
    ''' the user must confirm.
    ''' </summary>
    Private Sub FrmClose()
        Try
            If ComGravacao = False Then
                FrmEvento()
                If MsgBox("Deseja encerrar a tela ?", MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.Yes Then Me.Close()
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Loads the record one grid row below the current selection. The grid focus moves only after
    ''' the load succeeds, and the method returns False at the end of the grid.
    ''' </summary>
    Private Function ProximoRegistro() As Boolean
        Dim varID As String
        ProximoRegistro = False
        Try
            'Tratamento de Erros
            If GridView2.RowCount <= 0 Then Return False
            ' This is the last-row check. Example: with 5 rows and the selection at index 4, 4 + 1
            ' = 5 equals RowCount, so there is no next record.
            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then Return False
            arzRow = GridView2.GetSelectedRows()(0)
            varID = GridView2.GetRowCellDisplayText(arzRow + 1, "ID")
            ' An empty ID text, for example on a non-data row, stops navigation instead of loading
            ' nothing.
            If SeVazio(varID) Then Return False
            'Seleciona o Registro
            If Not SelecionaRegistro(varID, False) Then Return False
            'Seleciona a linha da grade
            arzRow = arzRow + 1
            ' arzRow is advanced only after SelecionaRegistro succeeds, so a failed load leaves
            ' the grid position unchanged.
            GridView2.FocusedRowHandle = arzRow
            Return True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Mirror of ProximoRegistro. Index 0 has no previous row, and the fields are reset with
    ''' FrmNullo before the previous record loads.
    ''' </summary>
    Private Function AnteriorRegistro() As Boolean
        AnteriorRegistro = False
        Try
            'Tratamento de Erros
            If GridView2.RowCount <= 0 Then Return False
            If GridView2.GetSelectedRows()(0) = 0 Then Return False
            arzRow = GridView2.GetSelectedRows()(0)
            'zera registro
            FrmNullo()
            'Seleciona o Registro
            If Not SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow - 1, "ID"), False) Then Return False
            'Seleciona a linha da grade
            arzRow = arzRow - 1
            GridView2.FocusedRowHandle = arzRow
            Return True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads the record of the focused grid row. It is called after clicks and key moves, once the
    ''' grid has already changed focus.
    ''' </summary>
    Private Function SelecionaLinha() As Boolean
        Dim varID As Integer
        SelecionaLinha = False
        Try
            arzRow = GridView2.FocusedRowHandle
            ' Negative handles, such as group rows or no focused row, are rejected before any ID
            ' is read.
            If arzRow < 0 Then Return False
            ' The ID display text is assigned to an Integer, so it is converted before being
            ' passed on.
            varID = GridView2.GetRowCellDisplayText(arzRow, "ID")
            'zera registro
            FrmNullo()
            If Not SelecionaRegistro(varID, False) Then Return False
            Return True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    'Botões da Navegação/Teclas de atalho
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FrmClose()
        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Navigation is ignored during recording so that loading another record can't overwrite an
    ''' unsaved entry. Exceptions in these handlers are swallowed.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If ComGravacao = False Then AnteriorRegistro()
        Catch Ex As Exception

        End Try
    End Sub
    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If ComGravacao = False Then ProximoRegistro()
        Catch Ex As Exception

        End Try
    End Sub
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            ' Enter in the quick search box runs the same filter as the Filter button.
            If e.KeyCode = Keys.Return Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch Ex As Exception

        End Try
    End Sub

    'Evento Interfaces
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        ' Clears the search text and reloads the full grid. An error message appears only when
        ' FrmGrade reports failure.
        Try
            EmBranco(txtBuscaRapida)
            If FrmGrade() Then
                LimpaeFoco(txtBuscaRapida, False)
            Else
                MsgBox("Erro no carregamento da lista !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
            End If
        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds a Mapa_Resumo_Filter command with five positional arguments: the search field name
    ''' taken from the combo text, a number, a text pattern, a date and the store from ConfigLoja.
    ''' Only the argument that fits the selected index carries the search value, and the others get
    ''' 0 or empty values.
    ''' </summary>
    Private Function FiltraGrade() As Boolean
        FiltraGrade = False
        Try
            Dim SqlTexto As String
            If SeVazio(txtBuscaRapida.Text) Then
                MsgBox("Use algum critério !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If
            ' Date searches are checked before the command is built, so an invalid date never
            ' reaches the procedure.
            Select Case cBoxPesquisa.SelectedIndex
                Case 1
                    If Not IsDate(txtBuscaRapida.Text) Then
                        MsgBox("O campo de busca não contém uma data válida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        LimpaeFoco(txtBuscaRapida, False)
                        Exit Function
                    End If
            End Select
            Select Case cBoxPesquisa.SelectedIndex
                ' Indexes 0, 3 and 4 are numeric searches, so the typed value goes in the number
                ' slot. Example: typing 15 sends 15 as the number, with empty text and date.
                Case 0, 3, 4
                    SqlTexto = "Execute Mapa_Resumo_Filter "
                    SqlTexto &= crtTexto(cBoxPesquisa.Text)
                    SqlTexto &= "," & crtNumero(txtBuscaRapida.Text)
                    SqlTexto &= "," & crtTexto("")
                    SqlTexto &= "," & crtData("")
                    SqlTexto &= "," & crtNumero(UsarCLS.ConfigLoja)
                Case 1
                    SqlTexto = "Execute Mapa_Resumo_Filter "
                    SqlTexto &= crtTexto(cBoxPesquisa.Text)
                    SqlTexto &= "," & crtNumero(0)
                    SqlTexto &= "," & crtTexto("")
                    SqlTexto &= "," & crtData(txtBuscaRapida.Text)
                    SqlTexto &= "," & crtNumero(UsarCLS.ConfigLoja)
                Case Else
                    ' Any other index is a text search, and the typed value is wrapped in % on
                    ' both sides before it goes in the text slot.
                    SqlTexto = "Execute Mapa_Resumo_Filter "
                    SqlTexto &= crtTexto(cBoxPesquisa.Text)
                    SqlTexto &= "," & crtNumero(0)
                    SqlTexto &= "," & crtTexto("%" & txtBuscaRapida.Text & "%")
                    SqlTexto &= "," & crtData("")
                    SqlTexto &= "," & crtNumero(UsarCLS.ConfigLoja)
            End Select
            If Not GridLoadModulo(UsarCLS.ConexaoDados, GridControl2, SqlTexto, UsarCLS.TemWEB) Then Return False
            ' An empty result still returns True. Only a failed grid load returns False.
            If GridView2.RowCount Then
                Return True
            Else
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Return True
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets the search box's input type and maximum length for the chosen field. The index groups
    ''' must stay the same as in FiltraGrade: 0, 3 and 4 are numeric with 6 characters, 1 is a date
    ''' with 10, and the rest are text with 20.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            'Não permite caracteres no campo
            EmBranco(txtBuscaRapida)
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 3, 4
                    'Numérico
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.DadosNumericos
                    txtBuscaRapida.MaxLength = 6
                Case 1
                    'Deixa data
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.DadosData
                    txtBuscaRapida.MaxLength = 10
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.DadosTexto
                    txtBuscaRapida.MaxLength = 20
            End Select
        Catch ex As Exception
        Finally
            ' The Finally block returns focus to the search box even if the setup throws.
            LimpaeFoco(txtBuscaRapida, False)
        End Try
    End Sub
    ''' <summary>
    ''' KeyUp fires after the grid has moved its focus, so SelecionaLinha reads the row the key
    ''' moved to. Enter also moves the cursor to the first data field for editing.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If ComGravacao = False Then
                'Carrega Registro
                If e.KeyCode = Keys.Return Then
                    SelecionaLinha()
                    LimpaeFoco(txtDataMovimento, False)
                    e.Handled = False
                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinha()
                    e.Handled = False
                End If
            End If
        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A click loads the clicked row, except during recording.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If ComGravacao = False Then SelecionaLinha()
        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' PageDown and PageUp navigate only outside recording. Escape always calls FrmClose, which
    ''' itself refuses to close during recording.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If ComGravacao = False Then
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
        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' After any grouping change, all groups are expanded so that data rows stay visible and
    ''' selectable.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The menu item reuses BotaoInserir, so it follows the same two-step start-then-save flow as
    ''' the New button.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            BotaoInserir()
        Catch Ex As Exception

        End Try
    End Sub
#End Region

End Class
