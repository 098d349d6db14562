' Manages the chart-of-accounts form. The GridView2 list drives record selection, and each
' navigation path loads the chosen account by calling SelecionaRegistro, then PlanoCarrega2 (the
' combo of unlinked level-2 accounts), then SelecionaVinculado (its linked accounts in GridView1).
' These paths share the row index arzRow. Deleting, filtering, linking and unlinking go to the
' database through UsarCLS and are gated by the arzDelete and arzUpdate flags. While ComGravacao
' is set, which FrmClose treats as an unfinished insertion, the navigation handlers do nothing.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports Controles

Partial Public Class FRM_Cadastro_Plano_Contas
    Inherits DevExpress.XtraEditors.XtraForm

    'VARIAVEIS GLOBAIS
    '****************
    '* FLAGS DE USO *
    '****************

    '********************************
    '* FLAGS DE CONTROLE DO FORMULÁRIO
    '********************************
    'FRMs Dependentes

    'FRMs Gerenciais

#Region "DECLARAÇÃO DE BOTÕES"
#Region "PRINCIPAIS FUNÇÕES"

    ''' <summary>
    ''' Deletes the loaded account after checking that a code is shown in lblCodigoConta, that
    ''' delete permission exists and that the user confirms. It returns True only when the delete
    ''' and the following refresh all succeed; every early exit leaves the result False.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim TextoLocalizador As String
        BotaoExcluir = False

        Try

            'TESTA VAZIO
            If SeVazio(lblCodigoConta.Text) Then
                MsgBox("Selecione algum registro !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                Exit Try
            End If

            'TESTA OK_EXCLUSÃO
            If Not arzDelete Then
                MsgBox("Acesso negado !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                Exit Try
            End If

            'ANUNCIA OPÇÃO
            If MsgBox("Deseja excluir o plano de contas (" & txtNomePlano.Text & ") ?", vbYesNo + vbQuestion + vbDefaultButton2, UsarCLS.paf_nome) = vbNo Then
                BotaoExcluir = False
                Exit Try
            End If

            'izVincular
            If Not (GridView1.DataRowCount = 0) Then
                If MsgBox("Este plano de contas possui vínculos! " & vbCr & " Deseja continuar e desvincula-lo?", vbYesNo + vbQuestion, UsarCLS.paf_nome) = vbNo Then
                    BotaoExcluir = False
                    Exit Try
                End If
            End If

            'DELETA REGISTRO
            If Not UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, "Execute Plano_Contas_Delete_Registro " & crtNumero(lblCodigoConta.Text), UsarCLS.TemWEB) Then
                BotaoExcluir = False
                Exit Try
            End If

            'RESETA VIEW
            If UsarCLS.TemWEB Then                           'TEMWEB
                GridControl2.DataSource = Nothing
                FrmClear()
                LimpaeFoco(txtBuscaRapida, False)
                Exit Try
            Else
                If Not PreencheGrade() Then
                    BotaoExcluir = False
                    Exit Try
                Else
                    ' An empty list after the reload means nothing is left to show, so the form is
                    ' cleared instead of selecting a row.
                    If GridView2.RowCount = 0 Then
                        FrmClear()
                        LimpaeFoco(txtBuscaRapida, False)
                        Exit Try
                    Else
                        'SELECIONA A LINHA (-1)
                        FrmNullo()
                        ' arzRow still holds the index selected before the delete, and after the
                        ' reload that index points at whichever row now sits there. If it falls
                        ' past the end, no code text comes back and the last row is used instead.
                        ' Example: 5 rows with arzRow = 4; after deleting, 4 rows remain, index 4
                        ' is empty, so arzRow becomes 3.
                        TextoLocalizador = GridView2.GetRowCellDisplayText(arzRow, "Código Conta")
                        If SeVazio(TextoLocalizador) Then                                                   'verifica o conteudo do texto
                            arzRow = GridView2.RowCount - 1                                                 'retira a ultima linha
                            TextoLocalizador = GridView2.GetRowCellDisplayText(arzRow, "Código Conta")      'verifica o conteudo do texto
                            GridView2.FocusedRowHandle = arzRow                                             'seleciona a linha -1
                        End If

                        ' The surviving row is loaded with the same three-step sequence used by
                        ' row navigation, so the fields, the level-2 combo and the linked list
                        ' stay consistent.
                        If Not SelecionaRegistro(TextoLocalizador, False) Then
                            BotaoExcluir = False
                            Exit Try
                        End If

                        If Not PlanoCarrega2() Then
                            BotaoExcluir = False
                            Exit Try
                        Else
                            If Not SelecionaVinculado(lblCodigoConta.Text, False) Then
                                BotaoExcluir = False
                                Exit Try
                            End If
                        End If

                        LimpaeFoco(txtBuscaRapida, False)
                    End If
                End If
            End If

            BotaoExcluir = True

        Catch ex As Exception            'Quando o erro eh proveniente do programa
            MsgBox(ex.Message)
        End Try
    End Function


#End Region

#Region "MÉTODOS DE EVENTOS DE BOTÕES"


    ''' <summary>
    ''' Closing is refused while ComGravacao is set. Otherwise FrmEvento runs first and the form
    ''' closes only on an explicit Yes.
    ''' </summary>
    Private Sub FrmClose()
        Try
            If Not ComGravacao Then
                FrmEvento()
                If MsgBox("Deseja encerrar a tela ?", vbYesNo + vbQuestion, UsarCLS.paf_nome) = vbYes Then
                    Me.Close()
                Else
                    Exit Sub
                End If
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
            End If
        Catch ex As Exception            'Quando o erro eh proveniente do programa
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Moves to the row after the first selected row. It returns False on an empty grid or when the
    ''' selection is already on the last row. Example: RowCount 10 with row 9 selected gives 9 + 1 =
    ''' 10, so it stops.
    ''' </summary>
    Private Function ProximoRegistro() As Boolean
        Dim TextoLocalizador As String
        ProximoRegistro = False
        Try
            If GridView2.RowCount <= 0 Then
                ProximoRegistro = False
                Exit Try
            End If

            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                ProximoRegistro = False
                Exit Try
            End If

            arzRow = GridView2.GetSelectedRows(0)
            ' The next row's code is read before focus moves. Focus changes only after all three
            ' loads succeed, so a failure leaves the grid highlighting the old row.
            TextoLocalizador = GridView2.GetRowCellDisplayText(arzRow + 1, "Código Conta")
            If SeVazio(TextoLocalizador) Then
                ProximoRegistro = False
                Exit Try
            Else
                If Not SelecionaRegistro(TextoLocalizador, False) Then
                    ProximoRegistro = False
                    Exit Try
                End If
                If Not PlanoCarrega2() Then
                    ProximoRegistro = False
                    Exit Try
                End If
                If Not SelecionaVinculado(TextoLocalizador, False) Then
                    ProximoRegistro = False
                    Exit Try
                End If
                GridView2.FocusedRowHandle = arzRow + 1
            End If

            ProximoRegistro = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Mirror of ProximoRegistro that stops at row 0. FrmNullo resets the fields before loading, so
    ''' they are blank if the load fails.
    ''' </summary>
    Private Function AnteriorRegistro() As Boolean
        AnteriorRegistro = False
        Try

            If GridView2.RowCount <= 0 Then
                AnteriorRegistro = False
                Exit Try
            End If

            If GridView2.GetSelectedRows(0) = 0 Then
                AnteriorRegistro = False
                Exit Try
            End If

            arzRow = GridView2.GetSelectedRows(0)
            FrmNullo()
            ' The code of row arzRow - 1 is read twice, once for the record and once for its
            ' links, while focus still sits on the current row.
            If Not SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow - 1, "Código Conta"), False) Then
                AnteriorRegistro = False
                Exit Try
            End If

            If Not PlanoCarrega2() Then
                AnteriorRegistro = False
                Exit Try
            End If
            If Not SelecionaVinculado(GridView2.GetRowCellDisplayText(arzRow - 1, "Código Conta"), False) Then
                AnteriorRegistro = False
                Exit Try
            End If
            GridView2.FocusedRowHandle = arzRow - 1
            AnteriorRegistro = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Loads whatever row the grid has focused. Negative handles, such as no focus or a DevExpress
    ''' group row, are rejected before any field is reset.
    ''' </summary>
    Private Function SelecionaLinha() As Boolean
        Dim IdCol As Integer
        SelecionaLinha = False

        Try
            arzRow = GridView2.FocusedRowHandle          'CAPTURA O ÍNDEX DA LINHA NO TOQUE

            If arzRow < 0 Then
                SelecionaLinha = False
                Exit Try
            End If

            'DETERMINA O CÓDIGO
            IdCol = GridView2.GetRowCellDisplayText(arzRow, "Código Conta")

            'RESETA FORM
            FrmNullo()

            'SELECIONA O REGISTRO
            If Not SelecionaRegistro(IdCol, False) Then
                SelecionaLinha = False
                Exit Try
            End If

            If Not PlanoCarrega2() Then
                SelecionaLinha = False
                Exit Try
            Else
                If Not SelecionaVinculado(IdCol, False) Then
                    SelecionaLinha = False
                    Exit Try
                End If
            End If

            SelecionaLinha = True

        Catch ex As Exception            'Quando o erro eh proveniente do programa
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The button and menu handlers swallow exceptions; the routines they call show their own
    ''' errors through MsgBox.
    ''' </summary>
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FrmClose()
        Catch
        End Try
    End Sub

    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            ' The ComGravacao check keeps navigation from replacing the fields of an insertion
            ' that is still in progress.
            If Not ComGravacao Then
                AnteriorRegistro()
            End If
        Catch
        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If Not ComGravacao Then
                ProximoRegistro()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the quick-search box runs the same filter as btFiltrar.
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
    ''' Clears the search text and reloads the full list through PreencheGrade, which undoes any
    ''' filter applied by FiltraGrade.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try

            EmBranco(txtBuscaRapida)
            If PreencheGrade() Then
                LimpaeFoco(txtBuscaRapida, False)
            Else
                MsgBox("Erro no carregamento da lista !", vbOKOnly + vbCritical, UsarCLS.paf_nome)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reloads GridControl2 with a filtered list. The option chosen in cBoxPesquisa selects either
    ''' the numeric or the text stored procedure, and its displayed text is passed as the first
    ''' argument. The result is True even when nothing matches; it is False only when the criterion
    ''' is rejected or the load fails.
    ''' </summary>
    Private Function FiltraGrade() As Boolean
        Dim StrComando As String
        FiltraGrade = False

        Try
            Select Case cBoxPesquisa.SelectedIndex
                ' Numeric searches (indexes 0 and 2) only need a non-empty criterion. Every other
                ' index also needs at least 3 characters in web mode, so "ab" is rejected and
                ' "abc" is accepted.
                Case 0, 2
                    'TESTA VAZIOS
                    If SeVazio(txtBuscaRapida.Text) Then
                        MsgBox("Use algum critério !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                        LimpaeFoco(txtBuscaRapida, False)
                        Exit Try
                    End If
                Case Else
                    'TESTA VAZIOS
                    If SeVazio(txtBuscaRapida.Text) Then
                        MsgBox("Use algum critério !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                        LimpaeFoco(txtBuscaRapida, False)
                        Exit Try
                    End If

                    'TESTA TAMANHO PERMITIDO
                    If (UsarCLS.TemWEB And txtBuscaRapida.Text.Length < 3) Then
                        MsgBox("Apenas são aceitos acima de 2 caracteres !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                        LimpaeFoco(txtBuscaRapida, False)
                        Exit Try
                    End If
            End Select

            'EXECUTA FILTRO
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 2  'Filtro numérico
                    ' Numeric filters pass the criterion through crtNumero; text filters wrap it
                    ' in % wildcards so it matches anywhere in the field, e.g. "ban" becomes
                    ' "%ban%".
                    StrComando = "Execute Plano_Contas_Filtra_Grade_Numerico " & crtTexto(cBoxPesquisa.Text) & "," & crtNumero(txtBuscaRapida.Text)
                Case 1, 3, 4 'Filtra Grade Texto
                    StrComando = "Execute Plano_Contas_Filtra_Grade_Texto " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto("%" & txtBuscaRapida.Text & "%")
            End Select

            If Not GridLoadModulo(UsarCLS.ConexaoDados, Me.GridControl2, StrComando, UsarCLS.TemWEB) Then
                FiltraGrade = False
                Exit Try
            Else
                ' An empty result still counts as success. The user is told nothing was found and
                ' focus returns to the search box.
                If Not GridView2.RowCount = 0 Then
                    FiltraGrade = True
                    Exit Try
                Else
                    MsgBox("Nenhum registro encontrado !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtBuscaRapida, False)
                    FiltraGrade = True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Changing the search option blanks the criterion and sets the input rules to match: index 0
    ''' accepts up to 4 digits, index 2 a single digit, and indexes 1, 3 and 4 free text up to 50
    ''' characters. The Finally block refocuses the box even if an error occurs.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            EmBranco(txtBuscaRapida)

            Select Case cBoxPesquisa.SelectedIndex
                Case 1, 3, 4
                    txtBuscaRapida.Formatacao = TextoNumerico.TipoFormatacao.Padrao
                    txtBuscaRapida.MaxLength = 50
                Case 2
                    txtBuscaRapida.Formatacao = TextoNumerico.TipoFormatacao.SoNumeros
                    txtBuscaRapida.MaxLength = 1
                Case 0
                    txtBuscaRapida.Formatacao = TextoNumerico.TipoFormatacao.SoNumeros
                    txtBuscaRapida.MaxLength = 4
            End Select

        Catch
        Finally
            LimpaeFoco(txtBuscaRapida, False)
        End Try
    End Sub

    ''' <summary>
    ''' KeyUp fires after the grid has already moved its focus, so SelecionaLinha reads the new
    ''' FocusedRowHandle. Enter also sends the cursor to txtNomePlano for editing.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If Not ComGravacao Then
                If e.KeyCode = Keys.Enter Then              'ENTER
                    SelecionaLinha()
                    txtNomePlano.Focus()
                    e.Handled = False
                Else
                    If e.KeyCode = Keys.Down Or _
                       e.KeyCode = Keys.PageDown Or _
                       e.KeyCode = Keys.Up Or _
                       e.KeyCode = Keys.PageUp Then
                        SelecionaLinha()
                        e.Handled = False
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A click loads the focused row unless an insertion is open.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If Not ComGravacao Then
                SelecionaLinha()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' PageDown and PageUp step through records only when no insertion is open. Escape always calls
    ''' FrmClose, which does its own ComGravacao check.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If Not ComGravacao Then
                If e.KeyCode = Keys.PageDown Then              'AVANÇA
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                End If
                If e.KeyCode = Keys.PageUp Then              'VOLTA
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Escape Then      'ESC
                FrmClose()
                e.Handled = False
                Exit Sub
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' After the user groups the list by a column, every group is expanded so no rows stay hidden.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()             'EXPANDE TODOS OS GRUPOS
        Catch
        End Try
    End Sub

#End Region
#End Region

    ''' <summary>
    ''' The menu items call the same Botao routines as the other controls; their return values are
    ''' ignored here.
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

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            LimpaeFoco(txtBuscaRapida, False)
        Catch
            'SR!!
        End Try
    End Sub

    ''' <summary>
    ''' FrmOpen is True only until the first paint handled here, so the search box gets focus once
    ''' after opening. Every branch makes the same call, and the flag is cleared on every paint.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If FrmOpen Then
                If UsarCLS.TemWEB Then                           'DOWNLOAD
                    LimpaeFoco(txtBuscaRapida, False)
                ElseIf Me.GridView2.DataRowCount > 0 Then
                    LimpaeFoco(txtBuscaRapida, False)
                Else
                    LimpaeFoco(txtBuscaRapida, False)
                End If
            End If
            FrmOpen = False
        Catch
        End Try
    End Sub

    'RotinaPlano 2
    Private Function PlanoCarrega2() As Boolean
        'Carrega a combo de planos 2 com as 2ias
        PlanoCarrega2 = False
        ' Fills cbPlanos2 with the level-2 accounts ([Número Plano] = 2) whose [Plano 1] is empty
        ' or NULL, i.e. not yet linked to a parent, showing Nome Conta and keeping Código Conta as
        ' the value. It is reloaded after each link or unlink, so a linked account leaves the
        ' combo and cannot be linked twice.
        Try
            'IREMOS PREENCHER A COMBO COM AS CONTAS DOS PLANOS DE NÍVEL 2 SEM VÍNCULO
            If PreencheComboBox(cbPlanos2, _
                                "SELECT * FROM [Plano de Contas] WHERE ([Plano 1] = '' OR [Plano 1] IS NULL) AND [Número Plano] = 2", _
                                "Nome Conta", _
                                "Código Conta") Then
                PlanoCarrega2 = True
            Else
                PlanoCarrega2 = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Links the level-2 account chosen in cbPlanos2 to the current account, only when NumeroPlano
    ''' is 1. The combo's displayed name, not its code, is passed to VinculaPlano2.
    ''' </summary>
    Private Sub btIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btIncluir.Click
        Dim IdxCid As Integer
        Try
            'CAPTURA O PK DO REGISTRO SELECIONADO
            If SeVazio(cbPlanos2.Text) Then
                Exit Try
            Else
                IdxCid = cbPlanos2.SelectedIndex
                If CDbl(NumeroPlano) = 1 Then
                    'IREMOS INCLUIR UM VÍNCULO PARA CONTAS MÃE
                    VinculaPlano2(cbPlanos2.Text, True)
                    ' The reload removes the linked item, so the saved index can exceed the list.
                    ' Example: with 3 items and index 2 chosen, 2 items remain; 2 + 1 > 2, so
                    ' index 1 is selected.
                    If IdxCid + 1 > cbPlanos2.Items.Count Then
                        IdxCid = IdxCid - 1
                    End If
                    cbPlanos2.SelectedIndex = IdxCid
                Else
                    MsgBox("Selecione um registro de plano de contas 1 para criar vinculo !", vbExclamation + vbOKOnly, UsarCLS.paf_nome)
                    cbPlanos2.SelectedIndex = IdxCid
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Requires update permission and calls Plano_de_Contas_2_Inserir_Vinculo with the current code
    ''' and the level-2 name. With Carrega False it only refocuses the combo. With Carrega True it
    ''' reloads the main list, the combo and the linked list, in that order, and returns False at
    ''' the first failure.
    ''' </summary>
    Private Function VinculaPlano2(ByVal PlanoContas2 As String, ByVal Carrega As Boolean) As Boolean
        VinculaPlano2 = False
        Try
            'TESTA ACESSO
            If Not arzUpdate Then
                MsgBox("Acesso negado !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                Exit Try
            End If

            'EXECUTA UPDATE
            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Plano_de_Contas_2_Inserir_Vinculo " & crtNumero(lblCodigoConta.Text) & "," & crtTexto(PlanoContas2), UsarCLS.TemWEB) Then
                VinculaPlano2 = False
                Exit Try
            Else
                If Not Carrega Then
                    LimpaeFoco(cbPlanos2, False)
                    VinculaPlano2 = True
                    Exit Function
                End If

                'RECARREGA VÍNCULOS NA LISTA
                If Not PreencheGrade() Then
                    VinculaPlano2 = False
                    Exit Try
                Else
                    If Not PlanoCarrega2() Then
                        VinculaPlano2 = False
                        Exit Try
                    Else
                        If Not SelecionaVinculado(lblCodigoConta.Text, False) Then
                            VinculaPlano2 = False
                            Exit Try
                        End If
                    End If
                End If
                LimpaeFoco(cbPlanos2, False)
                VinculaPlano2 = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    'RotinaPlano  2
    'TECLA DELETE
    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' Delete on the linked-accounts grid unlinks only its focused row, never all links.
            If e.KeyCode = Keys.Delete Then      'DELETE
                PlanoDelete2(False)
                e.Handled = False
            End If
        Catch ex As Exception
            'SR!!
        End Try
    End Sub

    'RotinaPlano  2
    Private Function PlanoDelete2(ByVal arzCompleto As Boolean) As Boolean
        ' Removes links by setting [Plano 1] to NULL. With arzCompleto True it clears every
        ' account whose [Plano 1] equals the current code. With False it clears only the account
        ' whose Nome Conta matches the focused GridView1 row.
        Dim arzSql As String  'Comando Sql
        'Tela Plano de Contas Vinculo
        PlanoDelete2 = False
        Try
            'TESTA ACESSO
            If Not arzUpdate Then
                MsgBox("Acesso negado !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                Exit Try
            End If

            'TESTA OK_SELECTDB
            If Not ValidaCampos() Then
                PlanoDelete2 = False
                Exit Try
            End If

            'EXECUTA O DELETE -> APAGA TODOS OS VÍNCULOS
            If arzCompleto Then
                arzSql = "UPDATE [Plano de Contas] SET [Plano 1] = NULL WHERE [Plano 1] = " & crtNumero(lblCodigoConta.Text)
            Else
                ' arzRow is shared with the GridView2 navigation routines; here it temporarily
                ' holds a GridView1 index.
                arzRow = GridView1.FocusedRowHandle
                arzSql = "UPDATE [Plano de Contas] SET [Plano 1] = NULL WHERE [Nome Conta] = " & crtTexto(GridView1.GetRowCellDisplayText(arzRow, "Nome Conta"))
            End If

            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, arzSql, UsarCLS.TemWEB) Then
                PlanoDelete2 = False
                Exit Try
            Else
                'ATUALIZA PLANOS 2
                If Not PlanoCarrega2() Then
                    PlanoDelete2 = False
                    Exit Try
                Else
                    If Not SelecionaVinculado(lblCodigoConta.Text, False) Then
                        PlanoDelete2 = False
                        Exit Try
                    Else
                        'VERIFICA REFERÊNCIA DE VÍNCULO
                        If GridView1.RowCount = 0 Then
                            LimpaeFoco(cbPlanos2, False)
                            PlanoDelete2 = True
                            Exit Try
                        End If

                        'COLOCA O FOCO SOBRE O PRÓXIMO ITEM VINCULADO ( NÃO PERMITE VÍNCULOS DUPLICADOS )
                        If arzRow > 0 Then arzRow = arzRow - 1
                        GridView1.FocusedRowHandle = arzRow
                        PlanoDelete2 = True
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enter acts only when CDbl2 of the text is 1. With ComGravacao set it calls BotaoInserir;
    ''' otherwise it calls BotaoGravar.
    ''' </summary>
    Private Sub txt1ou2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt1ou2.KeyDown
        Try
            'GRAVA OU ABRE NOVO + CASO CADASTRO DE NÍVEL 1
            If e.KeyCode = Keys.Enter And CDbl2(txt1ou2.Text) = 1 Then
                If ComGravacao Then
                    BotaoInserir()
                    e.Handled = False      'TRATA TECLA
                    Exit Sub
                Else
                    BotaoGravar()
                    e.Handled = False      'TRATA TECLA
                    Exit Sub
                End If
            End If
        Catch
            'SR!
        End Try
    End Sub

    ''' <summary>
    ''' Same Enter handling as txt1ou2, but without any condition on the combo's value.
    ''' </summary>
    Private Sub cbGrupoDRE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbGrupoDRE.KeyDown
        Try
            'GRAVA OU ABRE NOVO
            If e.KeyCode = Keys.Enter Then
                If ComGravacao Then
                    BotaoInserir()
                    e.Handled = False      'TRATA TECLA
                    Exit Sub
                Else
                    BotaoGravar()
                    e.Handled = False      'TRATA TECLA
                    Exit Sub
                End If
            End If
        Catch
            'SR!
        End Try
    End Sub

End Class
