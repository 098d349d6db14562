' Drives the record screen for summary-map entries: inserting, updating and deleting a record
' through ComCLS, moving between rows of GridView2, and filtering the grid through the
' Mapa_Resumo_Filter procedure. The ComGravacao flag gates most of it. While it is true, grid
' clicks, row keys and PageUp/PageDown navigation are ignored, and closing is refused. arzRow
' holds the grid row handle shared by the navigation, cancel and delete paths. Config.TemWEB
' decides how the grid is refreshed after a change: when true the grid is emptied, otherwise
' FrmGrade reloads it.
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Works in two stages. A call made while ComGravacao is false only calls ComeçaGravando and
    ''' returns False. The insert itself is attempted only on a call made while ComGravacao is true.
    ''' Returns True once MapaResumoInsert succeeds, even if the later refresh steps fail.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        Dim InsertReturn As Boolean = False

        Try
            If ComGravacao = False Then
                ComeçaGravando(False)
                Exit Function
            End If

            If Not ValidaCampos() Then
                InsertReturn = False
                Exit Function
            End If

            FrmEvento()
            FrmNullo()


            ' Each software-basic and Z-emission date is joined to its time with one space into a
            ' single argument. The sixteen TP values, their combo codes and their calculation
            ' bases are passed in index order 01 to 16.
            If Not ComCLS.MapaResumoInsert(Config.ConexaoDados, Config.TemWEB, txtDataMovimento.Text, txtNumeroSerieECF.Text, "", _
                                           txtTipoECF.Text, txtMarcaECF.Text, txtModeloECF.Text, txtVersaoSoftwareBasico.Text, txtDataSoftwareBasico.Text & Space(1) & txtHoraSoftwareBasico.Text, _
                                           txtNumeroECF.Text, txtNumeroOrdemUsuario.Text, txtCRZ.Text, txtCOO.Text, txtCRO.Text, txtDataEmissaoZ.Text & Space(1) & txtHoraEmissaoZ.Text, _
                                           txtVendaBruta.Text, txtTotalizadorGeral.Text, False, txtTP01.Text, txtTP02.Text, txtTP03.Text, txtTP04.Text, _
                                           txtTP05.Text, txtTP06.Text, txtTP07.Text, txtTP08.Text, txtTP09.Text, txtTP10.Text, txtTP11.Text, txtTP12.Text, _
                                           txtTP13.Text, txtTP14.Text, txtTP15.Text, txtTP16.Text, cbTP01.Text, cbTP02.Text, cbTP03.Text, cbTP04.Text, _
                                           cbTP05.Text, cbTP06.Text, cbTP07.Text, cbTP08.Text, cbTP09.Text, cbTP10.Text, cbTP11.Text, cbTP12.Text, _
                                           cbTP13.Text, cbTP14.Text, cbTP15.Text, cbTP16.Text, txtCalculoBaseTP01.Text, txtCalculoBaseTP02.Text, txtCalculoBaseTP03.Text, txtCalculoBaseTP04.Text, _
                                           txtCalculoBaseTP05.Text, txtCalculoBaseTP06.Text, txtCalculoBaseTP07.Text, txtCalculoBaseTP08.Text, txtCalculoBaseTP09.Text, txtCalculoBaseTP10.Text, txtCalculoBaseTP11.Text, txtCalculoBaseTP12.Text, _
                                           txtCalculoBaseTP13.Text, txtCalculoBaseTP14.Text, txtCalculoBaseTP15.Text, txtCalculoBaseTP16.Text, txtNumeroCaixa.Text, _
                                           ConfigLoja, txtTotalizadorIsencaoICMS.Text, txtTotalizadorNaoIncidenciaICMS.Text, txtTotalizadorSubstituicaoTributariaICMS.Text, txtTotalizadorIsencaoISSQN.Text, txtTotalizadorNaoIncidenciaISSQN.Text, txtTotalizadorSubstituicaoTributariaISSQN.Text, _
                                           txtTotalizadorDescontoICMS.Text, txtTotalizadorDescontoISSQN.Text, txtTotalizadorAcrescimosICMS.Text, txtTotalizadorAcrescimosISSQN.Text, txtTotalizadorCancelamentoICMS.Text, txtTotalizadorCancelamentoISSQN.Text, 0, _
                                           txtTotalizadorSangria.Text, txtTotalizadorSuprimento.Text, _
                                           0, 0, 0, "s", Config.ConfigCNPJ, Config.ConfigIE, txtVendaLiquida.Text, _
                                           False, True, 1, False, "", True) Then
                InsertReturn = False
                Exit Function
            End If

            InsertReturn = True


            FrmNullo()
            FrmEvento()

            ' Answering No ends insert mode through FinalizaGravacao. Answering Yes keeps the user
            ' entering records: the fields are cleared and focus goes back to txtDataMovimento.
            If MsgBox("Deseja cadastrar outro registro ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = vbNo Then
                FinalizaGravacao()
                LimpaeFoco(txtBuscaRapida, False)
                Return InsertReturn
            End If

            FrmNullo()
            FrmClear()

            ' In web mode the grid is emptied rather than reloaded, so no list refresh follows the
            ' insert.
            If Config.TemWEB Then
                GridControl2.DataSource = Nothing
                LimpaeFoco(txtDataMovimento, False)
                Return InsertReturn
            End If

            FrmGrade()
            LimpaeFoco(txtDataMovimento, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return InsertReturn
    End Function

    ''' <summary>
    ''' Discards the form contents and, when the grid has rows, reloads the record of the selected
    ''' row so the fields show stored data again. arzRow is updated here so the navigation methods
    ''' continue from that row.
    ''' </summary>
    Private Function BotaoCancela() As Boolean
        Try
            ComGravacao = False
            FrmEnabled()

            FrmClear()

            If GridView2.RowCount <> 0 Then
                arzRow = GridView2.GetSelectedRows(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow, "ID"), False)
            End If

            LimpaeFoco(txtBuscaRapida, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Guards run in a fixed order before anything is written: a record must be selected, it must
    ''' be flagged manual, the user must have update rights, and the fields must validate. Only then
    ''' is confirmation asked. Returns True as soon as UpdateRegistro succeeds.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        Dim SaveReturn As Boolean = False

        Try

            If SeVazio(lblID.Text) Then
                MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If chkManual.Checked = False Then
                MsgBox("Não é possível alterar esse registro, apenas registros inseridos manualmente são permitidos !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If Not arzUPDATE Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If Not ValidaCampos() Then
                SaveReturn = False
                Exit Function
            End If

            FrmEvento()
            FrmNullo()


            If MsgBox("Gravar esse registro ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = vbNo Then
                SaveReturn = False
                Exit Function
            End If

            If Not UpdateRegistro() Then
                SaveReturn = False
                Exit Function
            End If

            SaveReturn = True

            If Config.TemWEB Then
                FrmClear()
                GridControl2.DataSource = Nothing
                LimpaeFoco(txtBuscaRapida, False)
                Return SaveReturn
            End If

            FrmGrade()
            LimpaeFoco(txtBuscaRapida, False)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return SaveReturn
    End Function

    ''' <summary>
    ''' Deletes the selected manual record after the same selection, manual-flag and permission
    ''' checks used for saving. It then tries to keep the form on a neighbouring row of the reloaded
    ''' grid.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim DeleteReturn As Boolean = False

        Try

            If SeVazio(lblID.Text) Then
                MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If chkManual.Checked = False Then
                MsgBox("Não é possível excluir esse registro, apenas registros inseridos manualmente são permitidos !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If Not arzDELETE Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter on the prompt does not
            ' delete.
            If MsgBox("Deseja excluir esse registro ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = vbNo Then
                DeleteReturn = False
                Exit Function
            End If

            ' The record is removed by executing the Mapa_Resumo_Delete procedure with the numeric
            ' ID read from lblID.
            If Not ComCLS.DeletaRegistro(Config.ConexaoDados, "Execute Mapa_Resumo_Delete " & crtNumero(lblID.Text), Config.TemWEB) Then
                DeleteReturn = False
                Exit Function
            End If

            If Config.TemWEB Then
                GridControl2.DataSource = Nothing
                FrmClear()
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If


            If Not FrmGrade() Then
                DeleteReturn = False
                Exit Function
            End If

            ' An empty grid after reload leaves nothing to select, so the form is just cleared.
            If GridView2.RowCount = 0 Then
                FrmClear()
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If

            Dim lines As String
            FrmNullo()
            ' arzRow still holds the handle of the deleted row, which now points at the row that
            ' followed it. If that lookup yields an empty ID, the last row is used instead. For
            ' example, deleting row 4 of 5 leaves 4 rows, so arzRow falls back to 4 - 1 = 3.
            lines = GridView2.GetRowCellDisplayText(arzRow, "ID")

            If SeVazio(lines) Then
                arzRow = (GridView2.RowCount - 1)
                lines = GridView2.GetRowCellDisplayText(arzRow, "ID")
            End If
            GridView2.FocusedRowHandle = arzRow

            If Not SelecionaRegistro(lines, False) Then
                DeleteReturn = False
                Exit Function
            End If

            LimpaeFoco(txtBuscaRapida, False)

            DeleteReturn = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return DeleteReturn
    End Function

    ''' <summary>
    ''' Escape reaches this method even in insert mode. It only asks to close when ComGravacao is
    ''' false; otherwise it warns the user to finish or cancel the insert first.
    ''' </summary>
    Private Sub FrmClose()
        Try
            If ComGravacao = False Then
                FrmEvento()
                If MsgBox("Deseja encerrar a tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = vbYes Then
                    Me.Close()
                End If
                Exit Sub
            End If

            MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", MsgBoxStyle.Exclamation, Config.paf_nome)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the next grid row. It stops with False when the grid is empty or the selected row
    ''' is the last one. For example, with RowCount 10 and row 9 selected, 9 + 1 = 10, so nothing
    ''' happens.
    ''' </summary>
    Private Function ProximoRegistro() As Boolean
        Dim linha As String

        Try

            If GridView2.RowCount <= 0 Then
                ProximoRegistro = False
                Exit Function
            End If

            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                ProximoRegistro = False
                Exit Function
            End If

            arzRow = GridView2.GetSelectedRows(0)
            linha = GridView2.GetRowCellDisplayText(arzRow + 1, "ID")

            If SeVazio(linha) Then
                ProximoRegistro = False
                Exit Function
            End If

            ' arzRow and the grid focus are advanced only after the record loads, so a failed load
            ' leaves both on the current row.
            If Not SelecionaRegistro(linha, False) Then
                ProximoRegistro = False
                Exit Function
            End If

            arzRow = arzRow + 1
            GridView2.FocusedRowHandle = arzRow

            ProximoRegistro = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Mirror of ProximoRegistro for the previous row. It stops when row 0 is selected, and moves
    ''' the focus only after SelecionaRegistro succeeds.
    ''' </summary>
    Private Function AnteriorRegistro() As Boolean

        Try

            If GridView2.RowCount <= 0 Then
                AnteriorRegistro = False
                Exit Function
            End If

            If GridView2.GetSelectedRows(0) = 0 Then
                AnteriorRegistro = False
                Exit Function
            End If

            arzRow = GridView2.GetSelectedRows(0)
            FrmNullo()

            If Not SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow - 1, "ID"), False) Then
                AnteriorRegistro = False
                Exit Function
            End If

            arzRow = arzRow - 1
            GridView2.FocusedRowHandle = arzRow

            AnteriorRegistro = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Loads the record of the focused row. Negative handles, such as a group row or no focus, are
    ''' rejected before any lookup.
    ''' </summary>
    Private Function SelecionaLinha() As Boolean

        Try

            arzRow = GridView2.FocusedRowHandle
            Dim Codigo As Integer

            If arzRow < 0 Then
                SelecionaLinha = False
                Exit Function
            End If

            ' The ID display text is converted to Integer here. Text that does not convert raises
            ' an exception, which the Catch below reports.
            Codigo = GridView2.GetRowCellDisplayText(arzRow, "ID")

            FrmNullo()

            If Not SelecionaRegistro(Codigo, False) Then
                SelecionaLinha = False
                Exit Function
            End If

            SelecionaLinha = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Enter runs the same filter as the Filter button. Exceptions are swallowed here without a
    ''' message.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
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
    ''' Clears the search box and reloads the unfiltered list through FrmGrade.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            EmBranco(txtBuscaRapida)
            If FrmGrade() Then
                LimpaeFoco(txtBuscaRapida, False)
            Else
                MsgBox("Erro no carregamento da lista !", MsgBoxStyle.Critical, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a call to Mapa_Resumo_Filter whose arguments are, in order: the criterion name from
    ''' the combo, a number, a text pattern, a date and the store. Only the slot matching the chosen
    ''' search type gets the typed value; the others get 0 or empty. Returns True even when no rows
    ''' match, and False for empty input, an invalid date, a failed grid load or an exception.
    ''' </summary>
    Private Function FiltraGrade() As Boolean

        FiltraGrade = False

        Try

            If SeVazio(txtBuscaRapida.Text) Then
                MsgBox("Use algum critério !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If

            Dim tipo As Integer = cBoxPesquisa.SelectedIndex
            Dim SQL As String

            ' Index 1 is the date search, so its text is checked with IsDate before it is sent as
            ' the date argument.
            If tipo = 1 AndAlso IsDate(txtBuscaRapida.Text) = False Then
                MsgBox("O campo de busca não contém uma data válida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If

            Select Case cBoxPesquisa.SelectedIndex

                ' Indexes 0, 3 and 4 are numeric searches. These index groups must stay aligned
                ' with the ones in cBoxPesquisa_SelectedIndexChanged, which sets the matching
                ' input format.
                Case 0, 3, 4
                    SQL = "Execute Mapa_Resumo_Filter "
                    SQL = SQL & crtTexto(cBoxPesquisa.Text)
                    SQL = SQL & "," & crtNumero(txtBuscaRapida.Text)
                    SQL = SQL & "," & crtTexto("")
                    SQL = SQL & "," & crtData("")
                    SQL = SQL & "," & crtNumero(ConfigLoja)


                Case 1
                    SQL = "Execute Mapa_Resumo_Filter "
                    SQL = SQL & crtTexto(cBoxPesquisa.Text)
                    SQL = SQL & "," & crtNumero(0)
                    SQL = SQL & "," & crtTexto("")
                    SQL = SQL & "," & crtData(txtBuscaRapida.Text)
                    SQL = SQL & "," & crtNumero(ConfigLoja)

                Case Else
                    SQL = "Execute Mapa_Resumo_Filter "
                    SQL = SQL & crtTexto(cBoxPesquisa.Text)
                    SQL = SQL & "," & crtNumero(0)
                    ' Text searches wrap the input in % on both sides, so typing abc sends the
                    ' pattern %abc%.
                    SQL = SQL & "," & crtTexto("%" & txtBuscaRapida.Text & "%")
                    SQL = SQL & "," & crtData("")
                    SQL = SQL & "," & crtNumero(ConfigLoja)

            End Select

            If Not GridLoadModulo(Config.ConexaoDados, GridControl2, SQL, Config.TemWEB) Then Exit Function

            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Return True
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Clears the search box and sets its format and length for the chosen criterion. Numeric
    ''' searches allow 6 digits, the date search 10 characters, and text searches 20. Focus returns
    ''' to the box even if an exception occurs.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            EmBranco(txtBuscaRapida)
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 3, 4
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
                    txtBuscaRapida.MaxLength = 6
                Case 1
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
                    txtBuscaRapida.MaxLength = 10
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao._String
                    txtBuscaRapida.MaxLength = 20
            End Select
        Catch ex As Exception
        Finally
            LimpaeFoco(txtBuscaRapida, False)
        End Try
    End Sub

    ''' <summary>
    ''' Handled on KeyUp so the grid has already moved its focused row, letting SelecionaLinha read
    ''' the new row. Enter also loads the row but then moves focus to txtDataMovimento for editing.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If ComGravacao = False Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinha()
                    LimpaeFoco(txtDataMovimento, False)
                    e.Handled = False
                    Exit Sub
                End If
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then
                    SelecionaLinha()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A click loads the focused row's record, but only outside insert mode so the fields being
    ''' entered are not overwritten.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If ComGravacao = False Then
                SelecionaLinha()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PageDown (Keys.Next) and PageUp (Keys.Prior) move between records only outside insert mode.
    ''' Escape is checked after that block, so it is always handled.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If ComGravacao = False Then
                If e.KeyCode = Keys.Next Then
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                End If
                If e.KeyCode = Keys.Prior Then
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Expands every group after regrouping so that data rows stay visible instead of hiding under
    ''' collapsed group rows.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

End Class
