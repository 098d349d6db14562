''' <summary>
''' Lets the user review and change delivery fees per neighbourhood, then writes the new fees to
''' both the CEP and Clientes tables. FiltraOnLine loads one grid row per distinct Bairro and fee
''' pair, taken from CEP or Clientes depending on chkCEP, with the current fee repeated in an
''' editable 'Nova Taxa de Entrega' column. The user either edits that column and runs
''' AtualizaTaxaEntrega, or picks a fixed step in ColocaTaxaPadrao, which rewrites every new fee and
''' then calls AtualizaTaxaEntrega(True). AtualizaTaxaEntrega commits grid edits, validates the new
''' fees, resets the Atualizado flag on both tables, updates matching records row by row, reloads
''' the grid and writes a text file listing clients left with their old fee.
''' </summary>
Public Class FRM_Atualizacao_Taxa_Entrega

#Region "Variaveis"

    ''' <summary>
    ''' True until the first Paint has run, so the Paint handler sets the initial focus only once.
    ''' </summary>
    Dim AberturaTela As Boolean = True

#End Region

    ''' <summary>
    ''' If PageLoadFRM reports failure the form closes right away; any exception in this handler is
    ''' swallowed, so the load itself never raises.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If Not PageLoadFRM() Then

                '------------------------------------------------
                'Fecha Formulário
                '------------------------------------------------ 
                Me.Close()
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finished; on an exception the message is shown and
    ''' logged through UsarCLS, and the False result makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean

        PageLoadFRM = False

        '----------------------------------------------------
        'Seta Nome Rotina para Tratamento de Erro
        '----------------------------------------------------
        UsarCLS.RotinaErro = "PageLoadFRM"

        Try

            '-----------------------------------------------------
            'Carrega Rotina de Erros Formulario e Programa
            '-----------------------------------------------------
            UsarCLS.FormularioProgramaErro = "Atualizacao de Taxa de Entrega"

            ' These names are stored on shared UsarCLS state ahead of the work below; later
            ' routines in this form overwrite RotinaErro with their own name.
            UsarCLS.ExeProgramaErro = "SelleRio Principal"

            '----------------------------------------------------
            'Limpa Txts Tela 
            '----------------------------------------------------
            LimpaTxtTela()

            '---------------------------------------------
            'Inicializa Foco no Formulario
            '---------------------------------------------
            LimpaeFoco(txtBuscaRapida, True)

            PageLoadFRM = True

        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Clearing DataSource leaves the grid empty until FiltraOnLine loads it, so the form opens
    ''' with no rows and both update actions stop at their empty-grid check.
    ''' </summary>
    Private Sub LimpaTxtTela()

        Try

            GridControl2.DataSource = Nothing

        Catch

        End Try

    End Sub

#Region "Botoes"

    Private Sub CloseFRM()

        Try

            '------------------------------------------------
            'Fecha Formulário
            '------------------------------------------------ 
            Me.Close()

        Catch

        End Try

    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try

            '------------------------------------------------
            'Fecha Formulário
            '------------------------------------------------
            CloseFRM()


        Catch

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Expands every group as soon as the user finishes grouping, so grouped rows stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try

            GridView2.ExpandAllGroups()

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Escape in the form's KeyDown closes it through CloseFRM.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Windows.Forms.Keys.Escape Then

                '---------------------------------------
                'Fecha Formulário
                '---------------------------------------
                CloseFRM()

                e.Handled = False
                Exit Sub

            End If

        Catch

        End Try
    End Sub

    Private Sub FRM_Cadastro_Estoque_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try

            ' On the first paint only, focus goes to the search box through LimpaeFoco;
            ' AberturaTela is then cleared, so later repaints do not move focus again.
            If AberturaTela = True Then

                If UsarCLS.TemWEB Then

                    LimpaeFoco(txtBuscaRapida, False)

                Else

                    If GridView2.DataRowCount > 0 Then

                        LimpaeFoco(txtBuscaRapida, False)

                    Else

                        LimpaeFoco(txtBuscaRapida, False)

                    End If

                End If

            End If

            AberturaTela = False

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Enter reruns the query with the search text as a filter; the grid is cleared and reloaded
    ''' from the database, so unsaved edits in 'Nova Taxa de Entrega' are lost.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then
                FiltraOnLine()
                e.Handled = False
                Exit Sub
            End If

        Catch

        End Try

    End Sub

#Region "Botão Aba Busca"

    ''' <summary>
    ''' Calls LimpaeFoco on the search box with True, the same call PageLoadFRM makes when the form
    ''' opens, and then reloads the grid.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try


            LimpaeFoco(txtBuscaRapida, True)

            FiltraOnLine()

        Catch

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try


            FiltraOnLine()

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Builds one SELECT whose table and fee column follow chkCEP: CEP uses [Taxa de Entrega] and
    ''' Clientes uses [Taxa Entrega]. The fee is selected twice under the aliases the rest of the
    ''' form reads by name, so both columns start equal. Returns the result of
    ''' CarregaGridTotalLocal, or False after reporting an exception.
    ''' </summary>
    Private Function FiltraOnLine() As Boolean

        FiltraOnLine = False

        Try

            GridControl2.DataSource = Nothing

            Dim comandoSQL As String

            If chkCEP.Checked Then
                ' Records with an empty or NULL Bairro are excluded from both queries.
                comandoSQL = "SELECT [Bairro], [Taxa de Entrega] 'Taxa de Entrega Atual', [Taxa de Entrega] 'Nova Taxa de Entrega' FROM [CEP] WHERE [Bairro] <> '' AND [Bairro] IS NOT NULL"
            Else
                comandoSQL = "SELECT [Bairro], [Taxa Entrega] 'Taxa de Entrega Atual', [Taxa Entrega] 'Nova Taxa de Entrega' FROM [Clientes] WHERE [Bairro] <> '' AND [Bairro] IS NOT NULL"
            End If


            ' A non-empty search text adds a contains match; for example 'cen' is wrapped as
            ' '%cen%' and passed through Formata_Texto_Dados before being appended to the LIKE.
            If txtBuscaRapida.Text <> "" Then

                If chkCEP.Checked Then
                    comandoSQL = comandoSQL & " AND [Bairro] LIKE " & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
                Else
                    comandoSQL = comandoSQL & " AND [Bairro] LIKE " & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
                End If

            End If

            ' Grouping by Bairro and fee collapses records into one row per distinct pair; a
            ' neighbourhood whose records hold two fees, say 5 and 6, shows as two rows, and each
            ' is updated separately later.
            If chkCEP.Checked Then
                comandoSQL = comandoSQL & " GROUP BY [Bairro], [Taxa de Entrega]"
            Else
                comandoSQL = comandoSQL & " GROUP BY [Bairro], [Taxa Entrega]"
            End If


            '----------------------------------------------------------
            'Carrega o grid de Bairros
            '----------------------------------------------------------
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, comandoSQL, UsarCLS.TemWEB) Then

                FiltraOnLine = True

            Else

                FiltraOnLine = False

            End If


        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

    ''' <summary>
    ''' Manual path: Padrao False keeps the empty-grid check inside AtualizaTaxaEntrega.
    ''' </summary>
    Private Sub PbMenuAtualizarTaxa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuAtualizarTaxa.Click
        Try

            AtualizaTaxaEntrega(False)

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Padrao is True only when called from ColocaTaxaPadrao, which has already rejected an empty
    ''' grid; both paths still ask for confirmation. Grid edits are committed before validation
    ''' reads the display text, and validation runs before any database write, so a rejected fee
    ''' leaves both tables untouched. Every Exit Function returns False, and Finally hides PbAguarde
    ''' and restores the cursor on all paths.
    ''' </summary>
    Private Function AtualizaTaxaEntrega(ByVal Padrao As Boolean) As Boolean

        Dim StrFiltroNaoAtualizados As String

        AtualizaTaxaEntrega = False

        Try

            LimpaeFoco(pbOperacao, False)
            Application.DoEvents()

            If Not Padrao Then
                '---------------------------------------------
                'Diz se grade esta sem dados
                '---------------------------------------------
                If GridView2.DataRowCount = 0 Then

                    MontaMsgBox("Grade sem dados para ser atualizado !", 2, UsarCLS.paf_nome)

                    Exit Function

                End If

            End If

            ' MontaMsgBox returns the answer as text; 7 is the value of MsgBoxResult.No, so any
            ' other answer continues.
            Dim RetornoRotina As String = MontaMsgBox("Atualizar a taxa de entrega para o novo valor ?", 4, UsarCLS.paf_nome)
            If CDbl(RetornoRotina) = 7 Then AtualizaTaxaEntrega = False : Exit Function


            PbAguarde.Visible = True
            PbAguarde.Text = "Aguarde, atualizando taxa de entrega dos clientes..."
            Try
                '-------------------------------------------------
                'atualiza tela
                '-------------------------------------------------
                Application.DoEvents()
            Catch

            End Try

            ' Runs first so a value still being typed in the grid is committed before the checks
            ' and the UPDATEs read the cells.
            If Not AtualizaLinhaGrade() Then

                AtualizaTaxaEntrega = False
                '---------------------------------------
                Exit Function

            End If

            ' A zero fee may be accepted by the user; a No answer stops here with nothing written.
            If Not VerificaTaxaZero() Then

                AtualizaTaxaEntrega = False
                '---------------------------------------
                Exit Function

            End If

            ' A negative fee always stops the run before any database write.
            If Not VerificaTaxaMenorZero() Then

                AtualizaTaxaEntrega = False
                '---------------------------------------
                Exit Function

            End If

            Me.Cursor = Cursors.WaitCursor
            '-------------------------------------------------
            'atualiza tela
            '-------------------------------------------------
            Application.DoEvents()

            ' Atualizado is cleared on every CEP and Clientes record before the loop, and each
            ' per-row UPDATE touches only records still at 0 and sets them to 1, so a record
            ' changes at most once per run. Example: grid rows Centro 5→7 and Centro 7→9; a record
            ' moved from 5 to 7 by the first row is already flagged, so the second row does not
            ' push it on to 9.
            Dim StrComandoSql As String

            '*************************************************
            'UTILIZACAO DO CAMPO ATUALIZADO ( MODIFICACAO 29) *
            '*************************************************
            '--------------------------------------
            'Seta Zero atualizacao Tabela CEP
            '--------------------------------------
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE [CEP] SET [Atualizado] = 0", UsarCLS.TemWEB) Then

                '--------------------------------------
                'Diz Erro na atualizacao da taxa 
                '--------------------------------------
                MontaMsgBox("Erro ao atualizar taxa de entrega !", 2, UsarCLS.paf_nome)

                Exit Function

            End If

            '--------------------------------------
            'Seta Zero atualizacao Tabela Clientes 
            '--------------------------------------
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE [Clientes] SET [Atualizado] = 0", UsarCLS.TemWEB) Then

                '--------------------------------------
                'Diz Erro na atualizacao da taxa 
                '--------------------------------------
                MontaMsgBox("Erro ao atualizar taxa de entrega !", 2, UsarCLS.paf_nome)

                Exit Function

            End If

            '-------------------------------------------------
            'Varre Linhas da Grade de Bairros
            '-------------------------------------------------
            Dim I As Integer

            ' Each grid row is applied to both tables, whichever one chkCEP loaded; records match
            ' on Bairro and the old fee, with single quotes in Bairro doubled for the SQL literal.
            For I = 0 To GridView2.DataRowCount - 1

                '------------------------------------------------------------------------------------------------------------------------------
                'Monta Update da Taxa na Tabela CEP
                '-----------------------------------------------------------------------------------------------------------------------------

                StrComandoSql = "UPDATE [CEP] SET [Taxa de Entrega] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(I, "Nova Taxa de Entrega")) & ", [Atualizado] = 1 WHERE [Bairro] = '" & Replace(GridView2.GetRowCellDisplayText(I, "Bairro"), "'", "''") & "' AND [Taxa de Entrega] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(I, "Taxa de Entrega Atual")) & " AND [Atualizado] = 0"

                '-------------------------------------------------------------------------------------------------------------------
                'Atualiza Taxa no SQL Server 
                '-------------------------------------------------------------------------------------------------------------------
                If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, StrComandoSql, UsarCLS.TemWEB) Then

                    ' A failed CEP update ends the run with False, skipping the grid reload and
                    ' the file step.
                    AtualizaTaxaEntrega = False
                    Exit Function

                End If

                ' Clients get the same matching update on [Taxa Entrega]; only when it succeeds is
                ' the row added to the leftover filter as ((Bairro differs OR old fee differs) AND
                ' Atualizado = 0) followed by ' AND '.
                StrComandoSql = "UPDATE [Clientes] SET [Taxa Entrega] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(I, "Nova Taxa de Entrega")) & ", [Atualizado] = 1 WHERE [Bairro] = '" & Replace(GridView2.GetRowCellDisplayText(I, "Bairro"), "'", "''") & "' AND [Taxa Entrega] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(I, "Taxa de Entrega Atual")) & " AND [Atualizado] = 0"

                '-------------------------------------------------------------------------------------------------------------------
                'Atualiza Taxa no SQL Server 
                '-------------------------------------------------------------------------------------------------------------------
                If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, StrComandoSql, UsarCLS.TemWEB) Then

                    '------------------------------------------
                    'Monta filtro dos clientes nao atualizados 
                    '------------------------------------------
                    StrFiltroNaoAtualizados = StrFiltroNaoAtualizados & "(([Bairro] <> '" & Replace(GridView2.GetRowCellDisplayText(I, "Bairro"), "'", "''") & "' OR [Taxa Entrega] <> " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(I, "Taxa de Entrega Atual")) & ") AND [Atualizado] = 0) AND "

                Else

                    AtualizaTaxaEntrega = False
                    Exit Function

                End If

            Next

            ' Reloading makes 'Taxa de Entrega Atual' show the fees just written, using the
            ' current search text and chkCEP, so a second run starts from the new values.
            If Not FiltraOnLine() Then

                AtualizaTaxaEntrega = False
                '---------------------------------------
                Exit Function

            End If

            Me.Cursor = Cursors.Default

            MontaMsgBox("Taxa de entrega atualizada !", 1, UsarCLS.paf_nome)

            PbAguarde.Text = "Aguarde, gerando arquivo de clientes nao atualizados..."
            Me.Cursor = Cursors.WaitCursor
            Try
                '-------------------------------------------------
                'atualiza tela
                '-------------------------------------------------
                Application.DoEvents()
            Catch

            End Try

            Dim TabelaClientesAtualiza As New DataSet

            ' Each clause ends in ' AND ', so Mid keeps the first Length - 5 characters to drop
            ' the last one. The query returns clients still at Atualizado = 0 that match no Bairro
            ' and old-fee pair from the grid, such as clients in neighbourhoods hidden by the
            ' search text.
            TabelaClientesAtualiza = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Código Cliente], [Nome Cliente], [Bairro], [Taxa Entrega], [Loja] FROM Clientes WHERE " & Mid(StrFiltroNaoAtualizados, 1, StrFiltroNaoAtualizados.Length - 5), UsarCLS.TemWEB)

            Dim MenssagemAtualizadoPed As String = "Codigo         Cliente                                   Bairro                          Taxa de Entrega       Loja" & UsarCLS.PulaLinhaImpressao

            Dim ContemRegistrosCliente As Boolean

            ' ContemRegistrosCliente stays False when no client was left out, and then no file is
            ' written at all.
            If TabelaClientesAtualiza.Tables(0).Rows.Count = 0 Then

                ContemRegistrosCliente = False

            Else

                ContemRegistrosCliente = True

                MenssagemAtualizadoPed = MenssagemAtualizadoPed & "===================================================================================================================" & UsarCLS.PulaLinhaImpressao

                '-------------------------------------------------
                'Varre Linhas dos Clientes nao atualizados
                '-------------------------------------------------
                For I = 0 To TabelaClientesAtualiza.Tables(0).Rows.Count - 1

                    ' Each client becomes one line built from Formata_Texto_Fixo calls with widths
                    ' 13, 40, 30, 15 and 10 and spaces between, lining up with the header; the fee
                    ' is first formatted by FormataPreco.
                    MenssagemAtualizadoPed = MenssagemAtualizadoPed & UsarCLS.Formata_Texto_Fixo(CStr(TabelaClientesAtualiza.Tables(0).Rows(I)("Código Cliente")), 13, 1)
                    MenssagemAtualizadoPed = MenssagemAtualizadoPed & Space(2) & UsarCLS.Formata_Texto_Fixo(CStr(TabelaClientesAtualiza.Tables(0).Rows(I)("Nome Cliente")), 40, 1)
                    MenssagemAtualizadoPed = MenssagemAtualizadoPed & Space(2) & UsarCLS.Formata_Texto_Fixo(CStr(TabelaClientesAtualiza.Tables(0).Rows(I)("Bairro")), 30, 1)
                    MenssagemAtualizadoPed = MenssagemAtualizadoPed & Space(2) & UsarCLS.Formata_Texto_Fixo(UsarCLS.FormataPreco(CStr(TabelaClientesAtualiza.Tables(0).Rows(I)("Taxa Entrega"))), 15, 3)
                    MenssagemAtualizadoPed = MenssagemAtualizadoPed & Space(1) & UsarCLS.Formata_Texto_Fixo(CStr(TabelaClientesAtualiza.Tables(0).Rows(I)("Loja")), 10, 3)
                    MenssagemAtualizadoPed = MenssagemAtualizadoPed & UsarCLS.PulaLinhaImpressao

                Next

            End If

            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default

            Try
                '-------------------------------------------------
                'atualiza tela
                '-------------------------------------------------
                Application.DoEvents()
            Catch

            End Try

            If ContemRegistrosCliente Then

                ' The report goes to a fixed path; if writing fails the function returns False
                ' even though the database updates have already been made.
                If UsarCLS.GravaArquivoTexto("C:\Ms\SelleRioNet\AtualizaTaxaEntrega.txt", MenssagemAtualizadoPed) Then
                    MontaMsgBox("Verifique os clientes que ficaram fora dessa atualização no arquivo C:\Ms\SelleRioNet\AtualizaTaxaEntrega.txt", 1, UsarCLS.paf_nome)
                Else
                    Call UsarCLS.MontaMsgBox("Erro ao salvar arquivo AtualizaTaxaEntrega.txt !", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

            End If

            AtualizaTaxaEntrega = True

        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)

        Finally
            ' Runs on every exit, including the early Exit Function returns and the Catch, so the
            ' wait label and cursor never stay on.
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Moving FocusedRowHandle across every row and then calling UpdateCurrentRow posts any cell
    ''' edit still open, so the display text read afterwards holds what the user typed; DoEvents
    ''' lets the grid process each focus change. Returns False only when an exception is reported.
    ''' </summary>
    Private Function AtualizaLinhaGrade() As Boolean

        AtualizaLinhaGrade = False

        '----------------------------------------------------
        'Seta Nome Rotina para Tratamento de Erro
        '----------------------------------------------------
        UsarCLS.RotinaErro = "AtualizaLinhaGrade"

        Dim I As Integer

        Try

            '------------------------------------------------
            'Percorre as linhas para confirmar a edicao
            '------------------------------------------------
            For I = 0 To GridView2.DataRowCount - 1

                GridView2.FocusedRowHandle = I

                Application.DoEvents()

            Next

            GridView2.UpdateCurrentRow()

            GridView2.UpdateSummary()

            '-------------------------------------------------
            'Inicializa Foco 
            '-------------------------------------------------
            LimpaeFoco(txtBuscaRapida, False)

            AtualizaLinhaGrade = True

        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Asks only at the first row whose new fee is zero: Yes (6) leaves the loop, so later zero
    ''' rows pass unasked, and No returns False. CDbl throws on an empty or non-numeric cell, which
    ''' lands in the Catch and also returns False.
    ''' </summary>
    Private Function VerificaTaxaZero() As Boolean

        VerificaTaxaZero = False

        '----------------------------------------------------
        'Seta Nome Rotina para Tratamento de Erro
        '----------------------------------------------------
        UsarCLS.RotinaErro = "VerificaTaxaZero"

        Try

            Dim I As Integer

            For I = 0 To GridView2.DataRowCount - 1

                If CDbl(GridView2.GetRowCellDisplayText(I, "Nova Taxa de Entrega")) = 0 Then

                    ' Focusing the row shows the user which neighbourhood the question is about.
                    GridView2.FocusedRowHandle = I

                    Dim RetornoRotina As String = MontaMsgBox("Foi encontrado bairro com taxa de entrega igual a zero, continuar ?", 4, UsarCLS.paf_nome)
                    If CDbl(RetornoRotina) = 6 Then

                        Exit For

                    Else

                        VerificaTaxaZero = False
                        Exit Function

                    End If


                End If

            Next

            VerificaTaxaZero = True

        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Any negative new fee blocks the whole update, with no option to continue, after focusing the
    ''' offending row. Example: a current fee of 1 lowered by 2 in ColocaTaxaPadrao gives -1 and
    ''' stops here.
    ''' </summary>
    Private Function VerificaTaxaMenorZero() As Boolean

        VerificaTaxaMenorZero = False

        '----------------------------------------------------
        'Seta Nome Rotina para Tratamento de Erro
        '----------------------------------------------------
        UsarCLS.RotinaErro = "VerificaTaxaMenorZero"

        Try

            Dim I As Integer

            For I = 0 To GridView2.DataRowCount - 1

                If CDbl(GridView2.GetRowCellDisplayText(I, "Nova Taxa de Entrega")) < 0 Then

                    GridView2.FocusedRowHandle = I

                    MontaMsgBox("Ajuste não permitido, foi encontrado bairro com taxa de entrega menor que zero !", 2, UsarCLS.paf_nome)

                    Exit Function

                End If

            Next

            VerificaTaxaMenorZero = True

        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

#Region " Ajuste Padrao"

    ''' <summary>
    ''' The eight menu handlers differ only in step and direction: the Menos ones pass Soma False to
    ''' subtract, and the Mais ones pass True to add.
    ''' </summary>
    Private Sub PbMenuAumentoPadraoMenos2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuAumentoPadraoMenos2.Click
        Try

            ColocaTaxaPadrao(2, False)


        Catch

        End Try

    End Sub

    Private Sub PbMenuAumentoPadraoMenos1Meio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuAumentoPadraoMenos1Meio.Click
        Try

            ColocaTaxaPadrao(1.5, False)


        Catch

        End Try

    End Sub

    Private Sub PbMenuAumentoPadraoMenos1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuAumentoPadraoMenos1.Click
        Try

            ColocaTaxaPadrao(1, False)


        Catch

        End Try

    End Sub

    Private Sub PbMenuAumentoPadraoMenosMeio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuAumentoPadraoMenosMeio.Click
        Try

            ColocaTaxaPadrao(0.5, False)


        Catch

        End Try

    End Sub

    Private Sub PbMenuAumentoPadraoMaisMeio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuAumentoPadraoMaisMeio.Click
        Try

            ColocaTaxaPadrao(0.5, True)


        Catch

        End Try

    End Sub

    Private Sub PbMenuAumentoPadraoMais1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuAumentoPadraoMais1.Click
        Try

            ColocaTaxaPadrao(1, True)


        Catch

        End Try

    End Sub

    Private Sub PbMenuAumentoPadraoMais1Meio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuAumentoPadraoMais1Meio.Click
        Try

            ColocaTaxaPadrao(1.5, True)


        Catch

        End Try

    End Sub

    Private Sub PbMenuAumentoPadraoMais2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuAumentoPadraoMais2.Click
        Try

            ColocaTaxaPadrao(2, True)


        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Taxa arrives as a String converted from the numeric literals in the handlers and is turned
    ''' back into a number with CDbl, so both conversions follow the current culture. Each new fee
    ''' is rebuilt from the current fee, not from any earlier edit: current 5 with Taxa 1.5 gives
    ''' 6.5 when Soma is True and 3.5 when False. It then calls AtualizaTaxaEntrega(True), which
    ''' asks again and runs the same checks and writes.
    ''' </summary>
    Private Function ColocaTaxaPadrao(ByVal Taxa As String, ByVal Soma As Boolean) As Boolean

        ColocaTaxaPadrao = False

        '----------------------------------------------------
        'Seta Nome Rotina para Tratamento de Erro
        '----------------------------------------------------
        UsarCLS.RotinaErro = "VerificaTaxaZero"

        Try


            '---------------------------------------------
            'Diz se grade esta sem dados
            '---------------------------------------------
            If GridView2.DataRowCount = 0 Then

                MontaMsgBox("Grade sem dados para ser atualizado !", 2, UsarCLS.paf_nome)

                Exit Function

            End If

            Dim I As Integer = 0

            Dim Valor As String
            If Soma Then
                Valor = "mais "
            Else
                Valor = "menos "
            End If

            Dim RetornoRotina As String = MontaMsgBox("Ajustar a taxa de entrega para " & Valor & FormataPreco(Taxa) & " ?", 4, UsarCLS.paf_nome)
            ' 7 matches MsgBoxResult.No; the grid has not been changed yet when the user declines
            ' here.
            If CDbl(RetornoRotina) = 7 Then

                ColocaTaxaPadrao = False
                '---------------------------------------
                Exit Function

            End If

            '------------------------------------------                            
            'Aplica o ajuste na nova taxa de cada bairro   
            '------------------------------------------
            For I = 0 To GridView2.DataRowCount - 1
                ' SetRowCellValue writes straight into the bound row, replacing any manual edit in
                ' 'Nova Taxa de Entrega'.
                If Soma Then
                    GridView2.SetRowCellValue(I, "Nova Taxa de Entrega", CDbl(GridView2.GetRowCellDisplayText(I, "Taxa de Entrega Atual")) + CDbl(Taxa))
                Else
                    GridView2.SetRowCellValue(I, "Nova Taxa de Entrega", CDbl(GridView2.GetRowCellDisplayText(I, "Taxa de Entrega Atual")) - CDbl(Taxa))
                End If
            Next

            If AtualizaTaxaEntrega(True) Then

                ColocaTaxaPadrao = True
                '---------------------------------------
                Exit Function

            Else

                ColocaTaxaPadrao = False
                '---------------------------------------
                Exit Function

            End If

        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

    Private Sub txtBuscaRapida_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscaRapida.TextChanged

    End Sub
End Class
