' Shows accounts payable by due date: a calendar control holding daily totals and a grid filled by
' the Calendario_Contas_Filtra_Grade procedure for a date range. Load fills the calendar, then
' Timer1 polls the calendar's selected day and reloads the grid for that single day, while the
' filter button and the Enter key reload it for the typed range. The single and multiple payment
' actions check access rights and an optional pending check, open the payment screen, then reload
' the grid. Form fields shared across handlers track the mark button, group expansion and the
' expanded layout, which printing also reads.
Imports DevExpress.XtraGrid

Public Class FRM_Calendario_Contas
    Inherits System.Windows.Forms.Form

#Region "Variaveis Locais"
    ''' <summary>
    ''' Tracks whether grid groups are expanded. It is set True at load and flipped by the
    ''' right-click handler, so each right click does the opposite of the last one.
    ''' </summary>
    Dim ArmazenaExpande As Boolean
    ''' <summary>
    ''' Grid panel width captured at load. It is kept as text and converted back to a width when the
    ''' expanded list is collapsed.
    ''' </summary>
    Dim PanelOriginal As String
    ''' <summary>
    ''' Chooses which branch ExpandeCalendario runs, and makes printing use landscape when the extra
    ''' columns are shown.
    ''' </summary>
    Dim PanelExpandido As Boolean
    ''' <summary>
    ''' Next action of the mark/unmark button: True means the next click marks unpaid rows. Every
    ''' grid reload sets it back to True.
    ''' </summary>
    Dim ClickMarcado As Boolean = True
    Dim DestaqueAtraso As New DevExpress.Utils.AppearanceDefault(Color.White, System.Drawing.Color.LightCoral, System.Drawing.Color.Empty, Color.Red, System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)
#End Region 'Variaveis do Form

#Region "Sub PageLoad"

    ''' <summary>
    ''' Any exception escaping PageLoad is swallowed here, because PageLoad already shows and logs
    ''' its own errors.
    ''' </summary>
    Private Sub FRM_Calendario_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PageLoad()
        Catch ex As Exception
        End Try
    End Sub

    Private Function PageLoad() As Boolean
        PageLoad = False

        ' Records the routine name on UsarCLS before any error is passed to MontaMsgErro and
        ' MontaInsertErro.
        UsarCLS.RotinaErro = "PageLoad"

        Try
            ' Onde o End Cursor se encontra ele termina com wait cursor
            Me.Cursor = Cursors.WaitCursor
            'Carrega Calendario
            cBoxPesquisa.SelectedIndex = 0
            ' Index 0 of cbTodos decides the calendar's text filter and the Deletado argument list
            ' that CarregaGridControl builds.
            cbTodos.SelectedIndex = 0

            '18/02/2010 - alterado de now para Now.ToShortDateString
            txtDataBusca1.DateTime = Now.ToShortDateString
            ' Both dates start at today with the time part dropped, so the first range is a single
            ' day.
            txtDataBusca2.DateTime = Now.ToShortDateString
            ' Lets pending UI messages run so the new combo and date values are applied before the
            ' calendar query runs.
            System.Windows.Forms.Application.DoEvents()

            ' If the calendar fails, PageLoad returns False before the grid conditions are added
            ' and the panel width is stored. The Finally block still restores the cursor.
            If PreencheDiaCalendario() = False Then Exit Function

            ' Must run after the grid has its "Data Vencimento" and "Compensado" columns. Any
            ' failure inside it is swallowed silently.
            ConditionsAdjustment()
            PanelOriginal = panelDataGrid.Width
            ArmazenaExpande = True

            Me.Cursor = Cursors.Default

            PageLoad = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Reloads the calendar with the new cbTodos text, then reloads the grid with False so no "no
    ''' records" message appears.
    ''' </summary>
    Private Sub cbTodos_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTodos.SelectionChangeCommitted
        Try
            PreencheDiaCalendario()
            CarregaGridControl(False)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Passes ControleCalendario1.CarregaDados the SQL pieces: the day of the due date with the
    ''' summed Valor from [Contas a Pagar], a clause for non-deleted rows of the configured store,
    ''' the date column name, web settings, the "Pagamento" column and cbTodos text. It returns
    ''' False when loading fails.
    ''' </summary>
    Private Function PreencheDiaCalendario() As Boolean
        PreencheDiaCalendario = False

        UsarCLS.RotinaErro = "CarregaCalendario"
        Try

            If ControleCalendario1.CarregaDados(UsarCLS.ConexaoDados, "SELECT DAY([Data Vencimento]) 'Data Vencimento', " _
                                                            & " SUM([Valor]) AS Valor FROM [Contas a Pagar] ", _
                                                            " AND [Deletado] = 0 AND [Loja] = " & UsarCLS.ConfigLoja, _
                                                            "Data Vencimento", UsarCLS.TemWEB, "Pagamento", _
                                                            cbTodos.Text, True, True, UsarCLS.ConfigUserWEB, _
                                                            UsarCLS.ConfigSenhaWEB, UsarCLS.ConfigLojaWEB) = False Then Return False

            ' The month is drawn only after CarregaDados has succeeded.
            ControleCalendario1.PreencheMes()

            PreencheDiaCalendario = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            Call Finaliza()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form only when the user answers Yes. Any other answer leaves it open.
    ''' </summary>
    Private Sub Finaliza()
        Try
            If MontaMsgBox("Encerrar esta tela ?", 4, UsarCLS.paf_nome) = vbYes Then
                Me.Close()

                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Picking a search type moves the focus to the start date, ready for typing a range.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectionChangeCommitted
        Try
            Me.txtDataBusca1.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Disables the filter inputs and the calendar while the grid loads. CarregaGridControl calls
    ''' DesbloqueiaTudo in its Finally block, so early exits and errors still re-enable them.
    ''' </summary>
    Private Sub BloqueiaTudo()
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.btFiltrar.Enabled = False
            Me.txtDataBusca1.Properties.Enabled = False
            Me.txtDataBusca2.Properties.Enabled = False
            Me.cBoxPesquisa.Enabled = False
            ControleCalendario1.Enabled = False

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The cursor is reset in Finally, so it returns to normal even if re-enabling a control
    ''' throws.
    ''' </summary>
    Private Sub DesbloqueiaTudo()
        Try
            Me.btFiltrar.Enabled = True
            Me.txtDataBusca1.Properties.Enabled = True
            Me.txtDataBusca2.Properties.Enabled = True
            Me.cBoxPesquisa.Enabled = True
            ControleCalendario1.Enabled = True
        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaGridControl(True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the end date runs the search with messages. Setting e.Handled to False lets the key
    ''' continue through normal processing.
    ''' </summary>
    Private Sub txtDataBusca2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataBusca2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                CarregaGridControl(True)

                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Validates the range, builds the procedure call, loads GridControl2 and resets the mark
    ''' state. It returns True only when rows were loaded. ExibirMsg hides only the "no records"
    ''' message; the range and load errors are always shown.
    ''' </summary>
    Private Function CarregaGridControl(ByVal ExibirMsg As Boolean) As Boolean
        CarregaGridControl = False

        Dim txtSQL As String

        UsarCLS.RotinaErro = "CarregaGridControl"

        Try
            BloqueiaTudo()

            ' Both texts go through CDate, so a text that is not a date throws and is reported by
            ' the Catch. A start after the end shows a message and refocuses the start date.
            If CDate(txtDataBusca1.Text) > CDate(txtDataBusca2.Text) Then
                MontaMsgBox("Periodo invalido: data inicial maior que data final !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtDataBusca1, False)
                Exit Function
            End If

            Dim Deletado As String

            ' Builds two extra comma-led arguments added after the procedure's own parameters.
            ' Index 0 sends the formatted False and True values; any other index sends False
            ' twice.
            If cbTodos.SelectedIndex = 0 Then
                Deletado = "," & Formata_Booelano_Dados(False) & "," & Formata_Booelano_Dados(True)
            Else
                Deletado = "," & Formata_Booelano_Dados(False) & "," & Formata_Booelano_Dados(False)
            End If

            Dim DataIni As String
            Dim DataFim As String

            DataIni = txtDataBusca1.Text
            DataFim = txtDataBusca2.Text

            ' Both cases build the same call, passing the search combo text as the third argument.
            ' For example: Execute Calendario_Contas_Filtra_Grade <ini>,<fim>,<text>,<store>. Any
            ' other index leaves txtSQL unset, so only the Deletado text is sent.
            Select Case cBoxPesquisa.SelectedIndex

                Case 0 ' Data Vencimento                                                 
                    txtSQL = "Execute Calendario_Contas_Filtra_Grade " & Formata_Data_Dados_ST(DataIni) & "," & Formata_Data_Dados_ST(DataFim) & "," & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
                Case 1
                    txtSQL = "Execute Calendario_Contas_Filtra_Grade " & Formata_Data_Dados_ST(DataIni) & "," & Formata_Data_Dados_ST(DataFim) & "," & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)

            End Select

            ' Deletado is added to the end of the command, so the procedure receives six
            ' arguments.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, txtSQL & Deletado, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            ' A fresh load has no marks left, so the button goes back to its marking state.
            ClickMarcado = True
            PbMenuMarcaDesmarca.Text = "Marcar Todos"

            ' An empty result still refocuses the start date and returns False, whether or not the
            ' message is shown.
            If GridView2.RowCount = 0 Then
                If ExibirMsg = True Then MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtDataBusca1, False)

                Exit Function
            End If

            ' Pus 31/01/2010
            GridControl2.Focus()

            CarregaGridControl = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally
            Call DesbloqueiaTudo()
        End Try

    End Function

    ''' <summary>
    ''' Polls the calendar's selection. The timer is stopped while working so a slow grid load
    ''' cannot run the tick again, and it is restarted on both the normal and the error path.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False
            Dim Data As String = ControleCalendario1.ExibeDataSelecionado
            ' An empty string means no day is selected, so nothing is reloaded.
            If Data <> "" Then
                'Verifica se é outra data
                If CDate(Data).ToShortDateString <> txtDia.Text Then
                    txtDia.Text = CDate(Data).ToShortDateString
                    ' Forces the due-date search, then sets both range ends to the clicked day
                    ' before loading.
                    cBoxPesquisa.SelectedIndex = 0
                    System.Windows.Forms.Application.DoEvents()
                    txtDataBusca1.DateTime = txtDia.Text
                    txtDataBusca2.DateTime = txtDia.Text
                    CarregaGridControl(True)

                End If
            End If

            Timer1.Enabled = True
        Catch ex As Exception
            Timer1.Enabled = True
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds two row-wide styles. The first colors rows whose due date is before today with a tomato
    ''' to indian-red vertical gradient. The second paints rows with Compensado True white.
    ''' </summary>
    Private Sub ConditionsAdjustment()
        Dim fc As StyleFormatCondition

        Try
            fc = New StyleFormatCondition()
            fc = New StyleFormatCondition(FormatConditionEnum.Less, GridView2.Columns("Data Vencimento"), Now.ToShortDateString, Now.ToShortDateString)
            fc.Appearance.BackColor = Color.Tomato
            fc.Appearance.BackColor2 = Color.IndianRed
            fc.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
            fc.ApplyToRow = True
            GridView2.FormatConditions.Add(fc)

            fc = New StyleFormatCondition(FormatConditionEnum.Equal, GridView2.Columns("Compensado"), True, True)
            fc.Appearance.BackColor = Color.White
            fc.Appearance.BackColor2 = Color.White
            fc.ApplyToRow = True
            GridView2.FormatConditions.Add(fc)

            GridView2.RefreshData()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Re-expands every group once grouping is done, so regrouped rows stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles collapse or expand for all groups, using ArmazenaExpande to remember
    ''' the last state.
    ''' </summary>
    Private Sub GridView2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If e.Button = MouseButtons.Right Then
                If ArmazenaExpande = True Then
                    GridView2.CollapseAllGroups()

                    ArmazenaExpande = False

                Else
                    GridView2.ExpandAllGroups()

                    ArmazenaExpande = True
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A double click, the Compensar menu item and Enter all lead to the same single-payment
    ''' routine.
    ''' </summary>
    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        Try
            PagamentoConta()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCompensar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCompensar.Click
        Try
            PagamentoConta()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                PagamentoConta()

                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks, in order: rows exist, a data row has focus, the user has the payment right, the row
    ''' is unpaid, and optionally the financial pending check. It then counts marked unpaid rows.
    ''' With more than one, it offers the multiple payment; declining goes on with the focused row
    ''' alone.
    ''' </summary>
    Private Function PagamentoConta() As Boolean
        PagamentoConta = False

        UsarCLS.RotinaErro = "PagamentoConta"

        Try
            If GridView2.RowCount = 0 Then
                Return False

            End If

            ' A negative handle means no data row is focused, such as when a group row is
            ' selected.
            If GridView2.FocusedRowHandle < 0 Then
                Return False

            End If

            If UsarCLS.ChecaDireitoAcesso("EFETUA PAGAMENTO DE CONTAS A PAGAR", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The paid check column shows "Checked" as its display text when set.
            If GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Pagamento") = "Checked" Then
                MontaMsgBox("Essa conta ja foi paga !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro = True Then
                If UsarCLS.ContaVerificaPendencia(UsarCLS.ConexaoDados, Now, UsarCLS.ConfigLoja, UsarCLS.TemWEB, True) = False Then Return False

            End If

            Dim Marcados As Integer = 0

            ' For example, rows A and B marked and unpaid plus row C marked and paid give Marcados
            ' = 2, so the multiple-payment offer appears.
            For indx As Integer = 0 To GridView2.DataRowCount - 1
                If (GridView2.GetRowCellValue(indx, "Marcar") = True) And (GridView2.GetRowCellValue(indx, "Pagamento") = False) Then Marcados += 1
            Next

            If Marcados > 1 Then
                If MontaMsgBox("Voce selecionou mais de uma conta para pagamento, porem escolheu a funcao de pagamento unico do controle: " & GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "N Controle") & ", deseja ir para a funcao de pagamento multiplo ?", 5, UsarCLS.paf_nome) = vbYes Then
                    If PgtoMultiplo() = True Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            End If

            ' Opens the payment screen for the focused row's control number in single mode.
            If TelaPagamentoConta(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "N Controle"), False) = False Then Return False

            ' If no rows remain after the reload, False is returned even though the payment screen
            ' succeeded.
            If CarregaGridControl(True) = False Then Return False

            PagamentoConta = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuCalendarioGrande_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCalendarioGrande.Click
        Try
            ExpandeCalendario()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Toggles the list layout. Collapsing restores the stored width, regroups by due date and
    ''' hides five detail columns. Expanding widens the panel to the form width minus 26 and shows
    ''' those columns, without changing the grouping.
    ''' </summary>
    Private Function ExpandeCalendario() As Boolean
        Try
            If PanelExpandido = True Then
                panelDataGrid.Width = PanelOriginal

                GridView2.ClearGrouping()

                Col_Vencimento.Group()

                Col_Pl1.Visible = False
                Col_Pl2.Visible = False
                Col_DtEmissao.Visible = False
                Col_DtPgto.Visible = False
                Col_ValorPgto.Visible = False

                PbMenuCalendarioGrande.Text = "Expande Lista"
                PanelExpandido = False
                Exit Function
            End If

            panelDataGrid.Width = Me.Width - 26

            Col_Pl1.Visible = True
            Col_Pl2.Visible = True
            Col_DtEmissao.Visible = True
            Col_DtPgto.Visible = True
            Col_ValorPgto.Visible = True

            PbMenuCalendarioGrande.Text = "Comprime Lista"
            PanelExpandido = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Every resize forces the window back to maximized, so it cannot be restored to a smaller
    ''' size.
    ''' </summary>
    Private Sub FRM_Calendario_Contas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimir.Click
        Try
            PrintCalendario(False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prints GridControl2 through a PrintableComponentLink. It sets the shared title, the dates
    ''' and Figura, adds a page-number footer, margins and orientation from PanelExpandido, then
    ''' builds the document. With Impresso True it opens the print dialog only when
    ''' ImpressoraEscolhida is set; otherwise it previews.
    ''' </summary>
    Private Sub PrintCalendario(ByVal Impresso As Boolean)
        Dim BrickGraphics As DevExpress.XtraPrinting.BrickGraphics

        Try
            If GridView2.DataRowCount = 0 Then
                Call MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)

                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            Link.Component = GridControl2

            ' The title gets the default store's text only when Licenca_Multilojas is set.
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Calendario de Contas a Pagar"
            Else
                TituloRelatorio = "Calendario de Contas a Pagar - Loja: " & UsarCLS.ConfigLojaPadraoTexto
            End If

            arzDataUmRelatorio = txtDataBusca1.Text
            arzDataDoisRelatorio = txtDataBusca2.Text

            ' The title, dates and Figura are all set before CreateDocument, which is when the
            ' link raises CreatePageHeaderArea.
            AddHandler Link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim PagAreaFooter As DevExpress.XtraPrinting.PageFooterArea

            'Rodape
            PagAreaFooter = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are placeholders the printing system replaces on each page.
            PagAreaFooter.Content.Add("Página [Page #] of [Pages #]")
            PagAreaFooter.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PagAreaFooter)
            Figura = PictureBox1.Image

            Link.PageHeaderFooter = phf

            Link.Margins.Bottom = 70
            Link.Margins.Top = 110
            Link.Margins.Left = 10
            Link.Margins.Right = 10

            If PanelExpandido = True Then
                Link.Landscape = True
            Else
                Link.Landscape = False
            End If

            Link.PrintingSystem.ShowMarginsWarning = False


            Link.CreateDocument()

            If Impresso = True Then
                If ImpressoraEscolhida = "" Then
                    Link.ShowPreviewDialog()

                Else
                    Link.PrintDlg()
                End If
            Else
                Link.ShowPreviewDialog()
            End If
            ' Both dialogs are modal, so the printing objects are disposed only after the user
            ' closes them.
            Link.PrintingSystem.Dispose()
            Link.Dispose()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuMarcaDesmarca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuMarcaDesmarca.Click
        Try
            ClickFieldMarca()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When ClickMarcado is True, it sets Marcar only on unpaid rows; when False, it clears Marcar
    ''' on every row. It then flips the flag and button text. PostEditor and UpdateCurrentRow commit
    ''' the edited values to the grid.
    ''' </summary>
    Private Sub ClickFieldMarca()
        Try

            '31/10/2012
            'Criei essa variavel para guardar o ultimo status do obj principal porq esse metodo muitas vezes não funcionou
            For indx As Integer = 0 To GridView2.DataRowCount - 1
                If ClickMarcado = False Then
                    GridView2.SetRowCellValue(indx, "Marcar", ClickMarcado)
                Else
                    If GridView2.GetRowCellValue(indx, "Pagamento") = False Then GridView2.SetRowCellValue(indx, "Marcar", ClickMarcado)
                End If
            Next
            If ClickMarcado = True Then
                PbMenuMarcaDesmarca.Text = "Desmarca Todas"
                ClickMarcado = False
            Else
                PbMenuMarcaDesmarca.Text = "Marca Todas"
                ClickMarcado = True
            End If
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()


        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCompensarMarcados_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCompensarMarcados.Click
        Try
            PgtoMultiplo()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Commits the checkbox edit in progress, clears the shared ContaPagar array and fills it from
    ''' slot 1 with the control number and value of each marked unpaid row. Marked paid rows are
    ''' unmarked and counted. It needs at least two entries, then runs the pending check, opens the
    ''' payment screen in multiple mode and reloads.
    ''' </summary>
    Private Function PgtoMultiplo() As Boolean
        PgtoMultiplo = False

        UsarCLS.RotinaErro = "PgtoMultiplo"

        Try
            If UsarCLS.ChecaDireitoAcesso("EFETUA PAGAMENTO DE CONTAS A PAGAR", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Without posting, the last checkbox clicked might not yet be in the row values read
            ' below.
            GridView2.PostEditor()

            GridView2.UpdateCurrentRow()

            Dim x As Integer
            Dim MarcadosPagos As Integer

            ' Filling starts at slot 1, so an entry in slot 2 means two or more rows were
            ' collected.
            x = 1
            LimpaArrayContaPagar()

            MarcadosPagos = 0

            For indx As Integer = 0 To GridView2.DataRowCount - 1
                If GridView2.GetRowCellValue(indx, "Marcar") = True Then
                    If GridView2.GetRowCellValue(indx, "Pagamento") = True Then
                        GridView2.SetRowCellValue(indx, "Marcar", False)
                        MarcadosPagos += 1
                        Continue For

                    Else
                        ContaPagar(x).Controle = GridView2.GetRowCellDisplayText(indx, "N Controle")
                        ContaPagar(x).Valor = GridView2.GetRowCellDisplayText(indx, "Valor")
                        x += 1

                    End If

                End If
            Next

            System.Windows.Forms.Application.DoEvents()

            ' A second slot whose Controle converts to 0 stops the routine. Paid rows unmarked
            ' above stay unmarked.
            If CDblMister(ContaPagar(2).Controle) = 0 Then
                MontaMsgBox("Para usar essa rotina deve-se ter no minimo 2 registros marcados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro = True Then
                If UsarCLS.ContaVerificaPendencia(UsarCLS.ConexaoDados, Now, UsarCLS.ConfigLoja, UsarCLS.TemWEB, True) = False Then Return False

            End If

            ' For example, three marked rows with one already paid give two entries and the
            ' singular notice.
            If MarcadosPagos = 1 Then
                MontaMsgBox("O registro que estava marcado e ja havia sido pago foi desmarcado !", 1, UsarCLS.paf_nome)
            ElseIf MarcadosPagos > 1 Then
                MontaMsgBox("Os registros que estavam marcados e ja haviam sido pagos foram desmarcados !", 1, UsarCLS.paf_nome)
            End If

            If TelaPagamentoConta("", True) = False Then Return False

            If CarregaGridControl(True) = False Then Return False

            PgtoMultiplo = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The file name joins both date texts with their slashes removed and the store number, so
    ''' dd/MM/yyyy becomes ddMMyyyy. The Excel export is given GridControl2.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTCalendarioContaDT" & Replace(txtDataBusca1.Text, "/", "") & "a" & Replace(txtDataBusca2.Text, "/", "") & "LJ" & UsarCLS.ConfigLoja & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, UsarCLS.paf_nome)

            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same naming as the Excel export but passes GridView2, with an .html extension.
    ''' </summary>
    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTCalendarioContaDT" & Replace(txtDataBusca1.Text, "/", "") & "a" & Replace(txtDataBusca2.Text, "/", "") & "LJ" & UsarCLS.ConfigLoja & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, UsarCLS.paf_nome)

            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same naming again with a .txt extension; the last two arguments are passed as "" and True.
    ''' </summary>
    Private Sub PbMenuExportaTxt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTxt.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTCalendarioContaDT" & Replace(txtDataBusca1.Text, "/", "") & "a" & Replace(txtDataBusca2.Text, "/", "") & "LJ" & UsarCLS.ConfigLoja & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, UsarCLS.paf_nome)

            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region 'Propriedades e Metodos do Form

End Class
