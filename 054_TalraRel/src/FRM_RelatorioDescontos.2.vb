' Builds and shows a report of discounts for a date range and a set of stores, with one column per
' sector, and prints it. On load the form sets both dates to today, then either hides the store
' panel when there is no multi-store license or fills the store grid. The filter button checks the
' period and turns the store grid's checked rows into an SQL store condition. It builds a
' per-sector subquery for each dynamic grid column and runs a stored procedure that fills
' GridControl1. The print routine reuses the shared date and title variables for the page header
' and previews the grid.
#Region "Imports"

Imports System
Imports System.Data.SqlClient

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Selection
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting

Imports ClassesDraveDex
Imports ClassesDraveDex.ClasseFuncoesGerais.ComandosSQL
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes

Imports RenroNex

Imports DevExpress
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel

#End Region

Partial Public Class FRM_RelatorioDescontos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis Globais"

    ''' <summary>
    ''' Set on the first Paint so the initial focus move to the start date happens once, not on
    ''' every repaint.
    ''' </summary>
    Private _FocoInicialDefinido As Boolean = False

#End Region

#Region "Controles"

#End Region

#Region "Load do Formulário"

    ''' <summary>
    ''' Any exception here is swallowed, so a failure in skin registration or FrmEvento leaves the
    ''' form open without a message.
    ''' </summary>
    Private Sub FRM_RelatorioDescontos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'Declara o Skin no Fomulário
            'Seta o Skin no Formulário
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

            ' FrmLoad returns False only when it hits an exception; the form then closes, so
            ' FrmEvento is reached only after a successful load.
            If FrmLoad() = True Then

                FrmEvento()

            Else

                'Se caso ocorrer um erro no Load e Fecha o formulário
                Me.Close()

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The date fields stay disabled while the store grid loads and are re-enabled only on the two
    ''' success paths, so an exception leaves them disabled before the form is closed.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False

        Try

            'Chama a função para limpar o formulário 
            FrmClear()

            ' The Finally block restores the cursor even on the early Exit Function in the
            ' single-store branch.
            Cursor = Cursors.WaitCursor

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            'Se não tiver licença Multilojas
            If (Licenca_Multilojas = False) Then

                ' Without the license the report always uses the configured store, so the store
                ' picker is hidden and no store grid is loaded.
                OutlookPanelLojas.Visible = False

                txtDataFim.Enabled = True
                txtDataInicio.Enabled = True

                FrmLoad = True

                Exit Function

            End If

            'Carrega a Grade com as informações das lojas
            CarregaLojasRelatorios(gcLojas)

            'Define os status de marcação
            ToNaLoja(GridView5)

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            FrmLoad = True

        Catch Ex As Exception

            MsgBox(Ex.Message)

        Finally

            Cursor = Cursors.Default

        End Try

    End Function

#End Region

#Region "Limpa Formulário"

    ''' <summary>
    ''' CDate2(Now) fills both ends, so a fresh form reports only today.
    ''' </summary>
    Private Sub FrmClear()

        Try

            txtDataInicio.DateTime = CDate2(Now)
            txtDataFim.DateTime = CDate2(Now)

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Filtrar e Carrega o Relatório"

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try

            'Carrega o relatório
            CarregaRelatorio()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the grid was loaded, even if it has no rows; it returns False for an
    ''' invalid period, no store chosen, a grid load failure or an exception.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False

        Try

            'Verifica se o período é válido
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then

                ' Nothing else has changed yet, so the previous grid content stays as it was.
                LimpaeFoco(txtDataInicio, False)

                Exit Function

            End If

            ' These shared strings are rebuilt from empty on each run, so stores from an earlier
            ' filter never carry over.
            SelecaoLojas = ""
            SelecaoLojasC = ""

            'Verifica se não tem Licença Multilojas
            If Licenca_Multilojas = False Then

                ''Cria a seleção para apenas uma loja
                SelecaoLojasC = "(C.[Loja] = " & crtNumero(ClasseFuncoesGerais.ConfigLoja)

            Else

                'Pega as Lojas selecionadas
                Dim i As Integer

                ' A row counts as selected when the display text of its Marcar cell reads
                ' "Checked"; for example, checked rows with store codes 1 and 3 give " C.[Loja] IN
                ' (1,3".
                For i = 0 To (GridView5.DataRowCount - 1)

                    'Se estiver marcado
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then

                        'Cria a seleção para várias lojas  
                        If SelecaoLojasC = "" Then

                            SelecaoLojasC = " C.[" & "Loja" & "] IN " & "(" & GridView5.GetRowCellDisplayText(i, "Código Loja")

                        Else

                            SelecaoLojasC = SelecaoLojasC & "," & GridView5.GetRowCellDisplayText(i, "Código Loja")

                        End If

                    End If

                Next

            End If

            'Se não tiver uma loja escolhida
            If SelecaoLojasC = "" Then

                ' Reached with multiple stores when no row is checked, because the list then stays
                ' empty.
                MsgBox("Escolha uma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)

                LimpaeFoco(gcLojas, False)

                Exit Function

            End If

            ' Closing parenthesis finishes either form: "(C.[Loja] = n)" or " C.[Loja] IN (1,3)";
            ' the version without the "C." alias, e.g. " [Loja] IN (1,3)", is used inside the
            ' subqueries, whose [Descontos] has no alias.
            SelecaoLojasC = SelecaoLojasC & ")"
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            ''Cria as datas para a pesquisa
            arzDataUmRelatorio = crtData(txtDataInicio.Text)
            arzDataDoisRelatorio = crtData(txtDataFim.Text)

            'Cursor do Mouse
            Cursor = Cursors.WaitCursor

            lblAguarde.Visible = True

            FrmEvento()

            'Coloca os títulos conforme configuração do sistema
            If OutlookPanelLojas.Visible = True Then

                'Monta as colunas da Grade
                FrmColuna(GridControl1, GridView2)

            Else

                'Monta as colunas da Grade
                FrmColuna(GridControl1, GridView2)

            End If

            Dim Comando, Seleciona As String

            'Cria a seleção
            Comando = Comando & "SELECT "

            ' Each optional checkbox below adds a grouping column here, and the same flags add a
            ' matching subquery condition and GROUP BY entry, so the four places must stay in
            ' step.
            Comando = Comando & "    C.[Data Caixa], " & vbCrLf

            If (ChkCupom.Checked = True) Then

                Comando = Comando & "    C.[Nº Cupom], " & vbCrLf

            End If

            Comando = Comando & "    C.[Motivo], " & vbCrLf

            If (chkValidador.Checked = True) Then

                Comando = Comando & "    C.[Código Validador], " & vbCrLf

            End If

            If (ChkCaixa.Checked = True) Then

                Comando = Comando & "C.[Nº Caixa] 'Caixa', " & vbCrLf

            End If

            If (ChkPeriodo.Checked = True) Then

                Comando = Comando & "C.[Período] 'Período', " & vbCrLf

            End If
            If (ChkOperador.Checked = True) Then

                Comando = Comando & "C.[Operador] 'Operador', " & vbCrLf

            End If

            Dim WhereC As String
            WhereC = "[Data Caixa] >= " & arzDataUmRelatorio & " AND " & _
                     "[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & _
                     SelecaoLojas

            Seleciona = String.Empty

            Dim _Column As GridColumn

            ' Every grid column other than the fixed ones listed is treated as a sector name. A
            ' column "Bebidas" yields a subquery summing [Valor Desconto] for the row's motive and
            ' date, filtered by "[Setor] LIKE 'Bebidas%'" and aliased 'Bebidas'.
            For Each _Column In GridView2.Columns

                If _Column.FieldName <> "Data Caixa" And _
                   _Column.FieldName <> "Motivo" And _
                   _Column.FieldName <> "Total" And _
                   _Column.FieldName <> "Caixa" And _
                   _Column.FieldName <> "Período" And _
                   _Column.FieldName <> "Operador" And
                   _Column.FieldName <> "Nº Cupom" And _
                   _Column.FieldName <> "Código Validador" Then

                    Seleciona = Seleciona & "(SELECT SUM([Valor Desconto]) FROM [Descontos] WHERE [Motivo] = C.[Motivo] AND [Data Caixa] = C.[Data Caixa]" & vbCrLf

                    If (ChkCupom.Checked = True) Then

                        Seleciona = Seleciona & " AND [Nº Cupom] = C.[Nº Cupom]" & vbCrLf

                    End If
                    If (chkValidador.Checked = True) Then

                        Seleciona = Seleciona & " AND [Código Validador] = C.[Código Validador]" & vbCrLf

                    End If
                    If (ChkCaixa.Checked = True) Then

                        Seleciona = Seleciona & " AND [Nº Caixa] = C.[Nº Caixa]" & vbCrLf

                    End If
                    If (ChkPeriodo.Checked = True) Then

                        Seleciona = Seleciona & " AND [Período] = C.[Período]" & vbCrLf

                    End If

                    If (ChkOperador.Checked = True) Then

                        Seleciona = Seleciona & " AND [Operador] = C.[Operador]" & vbCrLf

                    End If

                    ' Each generated subquery ends with a comma, so the text can be followed
                    ' directly by the total subquery in the select list.
                    Seleciona = Seleciona & " AND " & SelecaoLojas & " AND [Setor] LIKE '" & _Column.FieldName & "%') '" & _Column.FieldName & "'," & vbCrLf

                End If

            Next

            Comando = Comando & Seleciona

            Comando = Comando & "(SELECT SUM([Valor Desconto]) FROM [Descontos] WHERE [Motivo] = C.[Motivo] AND [Data Caixa] = C.[Data Caixa]" & vbCrLf

            If (ChkCupom.Checked = True) Then

                Comando = Comando & " AND [Nº Cupom] = C.[Nº Cupom]" & vbCrLf

            End If

            If (chkValidador.Checked = True) Then

                Comando = Comando & " AND [Código Validador] = C.[Código Validador]" & vbCrLf

            End If

            If (ChkCaixa.Checked = True) Then

                Comando = Comando & " AND [Nº Caixa] = C.[Nº Caixa]" & vbCrLf

            End If

            If (ChkPeriodo.Checked = True) Then

                Comando = Comando & " AND [Período] = C.[Período]" & vbCrLf

            End If

            If (ChkOperador.Checked = True) Then

                Comando = Comando & " AND [Operador] = C.[Operador]" & vbCrLf

            End If

            ' After the For Each, _Column still refers to the last column visited, and its field
            ' name is used here and in the procedure call.
            Comando = Comando & " AND " & SelecaoLojas & " ) '" & _Column.FieldName & "'" & vbCrLf
            Comando = Comando & " FROM [Descontos] C WHERE " & vbCrLf

            If (ChkCortesias.Checked = True) Then

                Comando = Comando & " [Cortesia] = 0 " & " AND " & vbCrLf

            End If

            Comando = Comando & "C.[Data Caixa] >= " & arzDataUmRelatorio & " AND " & "C.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC & vbCrLf
            Comando = Comando & " GROUP BY C.[Data Caixa]," & vbCrLf

            If (ChkCupom.Checked = True) Then

                Comando = Comando & " C.[Nº Cupom]," & vbCrLf

            End If

            Comando = Comando & " C.[Motivo]" & vbCrLf

            If (chkValidador.Checked = True) Then

                Comando = Comando & ", C.[Código Validador]" & vbCrLf

            End If

            If (ChkCaixa.Checked = True) Then

                Comando = Comando & ", C.[Nº Caixa]" & vbCrLf

            End If

            If (ChkPeriodo.Checked = True) Then

                Comando = Comando & ", C.[Período]" & vbCrLf

            End If

            If (ChkOperador.Checked = True) Then

                Comando = Comando & ", C.[Operador]" & vbCrLf

            End If

            ' The command actually run is this stored procedure call. It takes the two dates, the
            ' six checkbox flags, the sector subquery text, the last column's name and the store
            ' condition. Single quotes in Seleciona are doubled because the text is passed inside
            ' a quoted SQL literal and itself contains quoted sector names and aliases.
            Comando = "EXEC [Proc_Rel_31_Descontos] " & arzDataUmRelatorio & "," & arzDataDoisRelatorio & "," & crtBooleano(ChkCupom.Checked) & "," & crtBooleano(chkValidador.Checked) & "," & crtBooleano(ChkCaixa.Checked) & "," & _
            crtBooleano(ChkPeriodo.Checked) & "," & crtBooleano(ChkOperador.Checked) & "," & crtBooleano(ChkCortesias.Checked) & ",'" & Replace(Seleciona, "'", "''") & "','" & _Column.FieldName & "','" & SelecaoLojasC & "'"

            ' The final command text is written to a fixed file path before it is executed.
            ComCLS.WriteFileIO("C:\Ms\Dravedex\Comando.txt", Comando, True)

            'Carrega a Grade
            If GridLoadModulo(Config.ConexaoDados, GridControl1, Comando, Config.TemWEB) = False Then

                'Caso aconteça algum erro
                MsgBox("Erro ao carregar a grade !", MsgBoxStyle.Critical, Config.paf_nome)

                ' The Finally block still resets the cursor and hides the wait label on this early
                ' exit.
                Exit Function

            End If

            'Cursor do Mouse
            Cursor = Cursors.Default
            lblAguarde.Visible = False

            'Se tiver registros
            If GridView2.DataRowCount <> 0 Then

                ' Column widths are fitted only after data arrives, since the sector columns
                ' depend on the result.
                GridView2.BestFitColumns()
                FrmEvento()
                CarregaRelatorio = True
                Exit Function

            Else

                'Se não tiver registro
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)

                ' An empty result still counts as a successful run, so True is returned after the
                ' message.
                LimpaeFoco(txtDataInicio, False)

                CarregaRelatorio = True

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            'Cursor do Mouse
            Cursor = Cursors.Default
            lblAguarde.Visible = False

        End Try

    End Function

#End Region

#Region "KeyDown e FrmClose"

    ''' <summary>
    ''' Escape closes the form from anywhere this handler receives keys; other keys are ignored.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then

                'Fecha o Formulário
                FrmClose()

                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmClose()
        Try

            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Expande a grade"

    ''' <summary>
    ''' Regrouping collapses groups by default, so both grids are expanded again each time grouping
    ''' ends.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try

            GridView2.ExpandAllGroups()

        Catch Ex As Exception

        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try

            GridView5.ExpandAllGroups()

        Catch Ex As Exception

        End Try
    End Sub

#End Region

#Region "Imprimir"

    ''' <summary>
    ''' Refuses to print an empty grid and returns False in that case or on an exception.
    ''' </summary>
    Private Function FrmImprime() As Boolean
        FrmImprime = False

        Try

            'Se o relatório estiver vazio
            If GridView2.DataRowCount = 0 Then

                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function

            End If

            Cursor.Current = Cursors.WaitCursor

            'Define as propriedades do relatório
            Dim _Link As PrintableComponentLink = New PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            _Link.Component = GridControl1

            ' The title, dates, and image set here are shared variables that hold these values
            ' while CreateDocument builds the pages and raises the header event.
            TituloRelatorio = "Descontos por Setor"

            'Informa quais serão os dados do cabeçalho
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            'Cria o Cabeçalho e Rodaper do Relatório
            AddHandler _Link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim _PageFooterAreaR As PageFooterArea = New PageFooterArea()
            ' The printing system replaces [Page #] and [Pages #] with the current page and the
            ' page count.
            _PageFooterAreaR.Content.Add("Página [Page #] of [Pages #]")
            _PageFooterAreaR.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Only a footer is given; the header comes from the marginal header handler attached
            ' above.
            Dim _PageHFR As PageHeaderFooter = New PageHeaderFooter(Nothing, _PageFooterAreaR)

            Figura = PictureBox1.Image

            'Define as margens do relatório
            _Link.PageHeaderFooter = _PageHFR
            _Link.Margins.Bottom = 5
            _Link.Margins.Top = 5
            _Link.Margins.Left = 5
            _Link.Margins.Right = 5
            _Link.Landscape = True
            ' Stops the printing system from warning about the 5-unit margins, which may be
            ' smaller than the printer allows.
            _Link.PrintingSystem.ShowMarginsWarning = False

            'Monta o relatório
            _Link.CreateDocument()

            'Mostra o Relatório
            _Link.ShowPreviewDialog()

            ' The printing system reference is kept before disposing the link so it can be
            ' released too; the modal preview has closed by then.
            Dim _PrintingSystem As DevExpress.XtraPrinting.PrintingSystem = _Link.PrintingSystem
            _Link.Dispose()
            If _PrintingSystem IsNot Nothing Then _PrintingSystem.Dispose()

            FrmImprime = True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            Cursor.Current = Cursors.Default

        End Try

    End Function

#End Region

#Region "Habilita Evento no Paint"

    Private Sub FRM_RelatorioDescontos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Paint runs repeatedly, so the flag limits the focus move to the first paint, when
            ' the controls are already shown.
            If _FocoInicialDefinido = False Then
                _FocoInicialDefinido = True
                LimpaeFoco(txtDataInicio, False)
            End If
        Catch Ex As Exception
        End Try
    End Sub

#End Region

End Class
