' Shows bills payable on a month calendar beside a grid of the bills in a due-date range, for the
' current store and paid status, and lets the user pay one bill or several. Loading fills the
' calendar through ControleCalendario1 and then the grid through CarregaGridControl. Every filter
' change, calendar pick and payment ends by calling CarregaGridControl again, so the grid shows
' the database after each action. A timer polls the calendar's selected day; when it differs from
' txtDia, the timer rewrites both date boxes to that day and reloads. Single payment
' (PagamentoConta) and multiple payment (PgtoMultiplo) share the access check, the pending-account
' check and the reload, and the single path can hand over to the multiple one when more than one
' unpaid row is marked. Form-level flags carry toggle state between calls: ClickMarcado for
' mark/unmark all, PanelExpandido and PanelOriginal for the widened grid, and ArmazenaExpande for
' collapsing groups.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet

Public Class FRM_Calendario_Contas

    ''' <summary>
    ''' Records whether the groups in GridView2 are currently expanded. GridView2_MouseUp flips it
    ''' on each right click, and PageLoad starts it at True.
    ''' </summary>
    Dim ArmazenaExpande As Boolean
    ''' <summary>
    ''' Width of panelDataGrid saved by PageLoad. It is held as text, and ExpandeCalendario turns it
    ''' back into a number with CInt when it restores the narrow layout.
    ''' </summary>
    Dim PanelOriginal As String
    ''' <summary>
    ''' True while the grid panel is widened and the extra columns are shown. PrintCalendario also
    ''' reads it to choose landscape pages.
    ''' </summary>
    Dim PanelExpandido As Boolean
    ''' <summary>
    ''' Sets what the mark/unmark-all item does next: True marks the unpaid rows, False clears every
    ''' mark. ClickFieldMarca flips it after each use, and CarregaGridControl sets it back to True
    ''' after each successful load.
    ''' </summary>
    Dim ClickMarcado As Boolean = True
    Dim DestaqueAtraso As New DevExpress.Utils.AppearanceDefault(System.Drawing.Color.White, System.Drawing.Color.LightCoral, System.Drawing.Color.Empty, System.Drawing.Color.Red, System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)

    '-----------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------
    '-- ROTINAS DE INICIALIZAÇÃO DO MODULO ---------------------------------------------------------
    '-----------------------------------------------------------------------------------------------
    Private Sub FRM_Calendario_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Registers the skin assembly with the skin manager before PageLoad builds the screen. Any
        ' exception here is dropped without a message; PageLoad reports its own errors through the
        ' error helpers.
        Try

            '-- REGISTRO DAS PROPRIEDADES DO SKIN ----------------------------------------------------
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            '-----------------------------------------------------------------------------------------

            PageLoad()

        Catch ex As Exception

        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------- 


    Private Function PageLoad() As Boolean

        ' Prepares the screen in a fixed order: search type, today's dates, the paid-status combo
        ' (which triggers the first fill), the calendar, the grid highlight rules, then the saved
        ' panel width and group flag. Returns True only when every step gets through.
        PageLoad = False

        Try

            Me.Cursor = Cursors.WaitCursor

            '-- SELECIONOU PESQUISAR POR DATA VENCIMENTO -------------------------------------------------
            Me.cboPesquisa.SelectedIndex = 0
            '---------------------------------------------------------------------------------------------

            '-- LIMPA FILTROS DATA -----------------------------------------------------------------------
            Me.txtDataBusca1.DateTime = CDate(Now.ToShortDateString)
            ' CDate of the short date string drops the time of day, so both boxes hold today at
            ' midnight and the first range covers exactly one day.
            Me.txtDataBusca2.DateTime = CDate(Now.ToShortDateString)
            ' Setting this index raises SelectedIndexChanged, which runs
            ' cbTodos_SelectionChangeCommitted. That handler refills the calendar and loads the
            ' grid, so it comes after the dates above: the first load lists today's bills.
            Me.cboTodos.SelectedIndex = 0
            ' Lets queued window messages, such as repaints from the reload just triggered, be
            ' processed before the calendar is filled again below.
            Application.DoEvents()
            '---------------------------------------------------------------------------------------------

            '-- PREENCHE O DIA DO CALENDARIO -----------------------------------------------------------------------
            If Me.PreencheDiaCalendario = False Then
                ' A False result from the calendar ends the load here, so the highlight rules, the
                ' saved panel width and the group flag are not set on this path.
                PageLoad = False
                Exit Function
            End If
            '-------------------------------------------------------------------------------------------------------

            '-- CONDITIONS -----------------------------------------------------------------------------------------
            Me.ConditionsAdjustment()
            '-------------------------------------------------------------------------------------------------------

            '-- ARMAZENA LARGURA ORIGINAL DO PANEL -----------------------------------------------------------------
            Me.PanelOriginal = panelDataGrid.Width
            '-------------------------------------------------------------------------------------------------------

            '-- DEFINE ARMAZENA EXPANDE ----------------------------------------------------------------------------
            ArmazenaExpande = True
            '-------------------------------------------------------------------------------------------------------

            Me.Cursor = Cursors.Default
            PageLoad = True

        Catch ex As Exception

            ' Errors are shown to the user and also recorded through MontaInsertErro. The Finally
            ' below restores the cursor whichever way the Try ends.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Runs whenever cboTodos changes index, including the change PageLoad makes. It refreshes the
    ''' calendar totals first and then the grid, passing False so an empty result shows no "no
    ''' records" message.
    ''' </summary>
    Private Sub cbTodos_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTodos.SelectedIndexChanged

        '-- EVENTO DO COMBO SELECIONA TODOS PRA ATUALIZAR O CALENDARIO ---------------------------------
        Try

            Me.PreencheDiaCalendario()
            Me.CarregaGridControl(False)

        Catch ex As Exception

        End Try
        '-----------------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Asks ControleCalendario1 to load per-day totals of bill values and then draw the month. Only
    ''' the base SELECT over [Contas a Pagar] is written here. The control receives, as separate
    ''' arguments, an extra condition keeping non-deleted rows of the current store, the due-date
    ''' column name, the Pagamento column name, the cboTodos text, and the connection and web
    ''' settings. Returns True only when both CarregaDados and PreencheMes complete.
    ''' </summary>
    Private Function PreencheDiaCalendario() As Boolean

        Dim SQL As String
        PreencheDiaCalendario = False

        Try

            '-- ABRE AS TABELAS DO CALENDARIO ------------------------------------------------------------
            SQL = "SELECT DAY([Data Vencimento]) 'Data Vencimento', " & _
            " SUM([Valor]) AS Valor " & _
            "FROM [Contas a Pagar] "
            ' The extra condition starts with AND and is passed apart from the SELECT text, so the
            ' control joins it to the query itself; the paid-status filter travels as the combo's
            ' text.
            If Me.ControleCalendario1.CarregaDados(Config.ConexaoDados, SQL, " AND [Deletado] = 0 AND [Loja] = " & ClasseFuncoesGerais.ConfigLoja, "Data Vencimento", Config.TemWEB, "Pagamento", Me.cboTodos.Text, True, True, Config.ConfigUserWEB, Config.ConfigSenhaWEB, Config.ConfigLojaWEB) = False Then
                PreencheDiaCalendario = False
                Exit Function
            End If
            '-----------------------------------------------------------------------------------------------


            '-- CALENDARIO MONTA OS MESES ----------------------------------------------------------------
            Me.ControleCalendario1.PreencheMes()
            '-----------------------------------------------------------------------------------------------

            PreencheDiaCalendario = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function

        End Try
    End Function
    '-----------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------


    '-----------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------
    '-- FUNÇÃO PARA A SAIDA DA ROTINA --------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------
    Private Sub Finaliza()

        '-----------------------------------------------------------------------------------------------
        '-- NÃO SAIR COM O BOTAO DIREITO DO MOUSE ou F4 ---------------------------------------------
        '-----------------------------------------------------------------------------------------------

        Try
            ' Closes the form only when the answer is Yes; any other answer leaves it open.
            If MontaMsgBox("Encerrar esta tela ?", 4, Config.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Disables the filter controls and the calendar and shows the wait cursor while the grid
    ''' reloads. It is paired with DesbloqueiaTudo, which CarregaGridControl calls in its Finally,
    ''' so the controls come back even when a load fails or exits early.
    ''' </summary>
    Private Sub BloqueiaTudo()

        '-- BLOQUEIA CONTROLES NA TELA ------------------------------------------------------------
        Try

            Me.Cursor = Cursors.WaitCursor

            Me.btnFiltrar.Enabled = False
            Me.txtDataBusca1.Properties.Enabled = False
            Me.txtDataBusca2.Properties.Enabled = False
            Me.cboPesquisa.Enabled = False
            ' With the calendar disabled, a click on another day cannot change the selection that
            ' the timer reads while a load is running.
            Me.ControleCalendario1.Enabled = False


        Catch ex As Exception

        End Try
        '-------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Re-enables everything BloqueiaTudo disabled. The cursor is restored in the Finally, so it
    ''' returns to normal even if re-enabling throws.
    ''' </summary>
    Private Sub DesbloqueiaTudo()

        '-- DESBLOQUEIA CONTROLES NA TELA ---------------------------------------------------------
        Try

            Me.btnFiltrar.Enabled = True
            Me.txtDataBusca1.Properties.Enabled = True
            Me.txtDataBusca2.Properties.Enabled = True
            Me.cboPesquisa.Enabled = True
            Me.ControleCalendario1.Enabled = True

        Catch ex As Exception

        Finally

            Me.Cursor = Cursors.Default

        End Try
        '-------------------------------------------------------------------------------------------
    End Sub


    ''' <summary>
    ''' Reloads with ExibirMsg True, so an empty result tells the user that no records were found.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        '-- RECARREGA GRID FILTRANDO O DADOS ----------------------------------------------------------
        Try

            Me.CarregaGridControl(True)

        Catch ex As Exception

        End Try
        ' --------------------------------------------------------------------------------------------
    End Sub

    Private Sub txtDataBusca2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataBusca2.KeyDown
        '-- RECARREGA GRID FILTRANDO O DADOS ----------------------------------------------------------
        Try

            ' Enter in the end-date box runs the same filtered reload as the filter button.
            If e.KeyCode = Keys.Enter Then

                Me.CarregaGridControl(True)
                ' Leaving Handled False lets the key go on to its usual processing after the
                ' reload.
                e.Handled = False

            End If

        Catch ex As Exception

        End Try
        ' --------------------------------------------------------------------------------------------
    End Sub


    ''' <summary>
    ''' Fills GridControl2 from a stored procedure for the chosen date range, search type and store,
    ''' then sets the mark-all toggle back to its marking state. ExibirMsg controls only the "no
    ''' records" message; the invalid-range and load-error messages always appear. Returns True only
    ''' when at least one row was loaded. Controls stay locked for the whole call and are unlocked
    ''' in Finally, which also runs on every early Exit Function.
    ''' </summary>
    Private Function CarregaGridControl(ByVal ExibirMsg As Boolean) As Boolean

        Dim SQL, data1, data2, TodosSim As String
        CarregaGridControl = False

        '-- CARREGA GRID DE DADOS FILTRADOS PELO COMBO -------------------------------------------------
        Try

            Me.BloqueiaTudo()

            '-- CHECA SE DATA INICIAL NÃO É MAIOR QUE DATA FINAL ---------------------------------------
            If CDate(txtDataBusca1.Text) > CDate(txtDataBusca2.Text) Then
                ' A start date later than the end date stops the load before any query runs, and
                ' focus goes back to the start box.
                MontaMsgBox("Periodo invalido: data inicial maior que data final !", 2, Config.paf_nome)
                LimpaeFoco(txtDataBusca1, False)
                Exit Function
            End If
            '-------------------------------------------------------------------------------------------

            '-- CHECA CONDIÇÃO DE PAGO OU PAGO E NÃO PAGO NO COMBO TODOS --------------------------------
            If Me.cboTodos.SelectedIndex = 0 Then
                ' Index 0 of cboTodos appends the two values built from 0 and 1. Any other index
                ' appends the value built from 0 twice. Both values go at the end of the procedure
                ' call assembled below.
                TodosSim = "," & Formata_Booelano_Dados(0) & "," & Formata_Booelano_Dados(1)
            Else
                TodosSim = "," & Formata_Booelano_Dados(0) & "," & Formata_Booelano_Dados(0)
            End If
            '---------------------------------------------------------------------------------------------

            data1 = Me.txtDataBusca1.Text
            data2 = Me.txtDataBusca2.Text

            ' Only search types 0 and 1 build a query, and both build the same call. The combo's
            ' own text is what tells the procedure which date to filter on.
            Select Case Me.cboPesquisa.SelectedIndex

                Case 0, 1 '-- FILTRO DE VENCIMENTO ----------------------------------------------------------
                    SQL = "Execute Calendario_Contas_Filtra_Grade " & Formata_Data_Dados_ST(data1, "-", False) & "," & Formata_Data_Dados_ST(data2, "-", False) & "," & Formata_Texto_Dados(Me.cboPesquisa.Text) & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            End Select

            If CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl2, (SQL & TodosSim), Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados !", 2, Config.paf_nome)
                Exit Function
            End If

            ' Each successful load sets the toggle and caption back, so the next use of that menu
            ' item marks rows again.
            ClickMarcado = True
            Me.btnMenuMarcaDesmarca.Caption = "Marcar Todos"

            ' An empty result still returns False. PagamentoConta and PgtoMultiplo read that as a
            ' failed reload even after a payment went through.
            If Me.GridView2.RowCount = 0 Then
                If ExibirMsg Then
                    MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                End If
                LimpaeFoco(txtDataBusca1, False)
                Exit Function
            Else
                ' When rows are found, focus moves to the grid, so Enter there starts a payment
                ' through GridView2_KeyDown.
                Me.GridControl2.Focus()
            End If

            CarregaGridControl = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function

        Finally

            ' Runs on every exit path, including the invalid-range and empty-result exits above,
            ' so the screen is never left locked.
            Me.DesbloqueiaTudo()

        End Try

    End Function

    ''' <summary>
    ''' DebuggerStepThrough keeps the debugger from stepping into this handler on every tick.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '------------------------------------------------------------------------------------------
        '-- ATUALIZA GRID DE DADOS FILTRADOS PELO COMBO COM OS DADOS DO DIA ----------------------
        '------------------------------------------------------------------------------------------

        Dim NovaData As String

        ' The timer is stopped while the work runs and restarted afterwards, including in the
        ' Catch. This way, a slow reload or a message box it shows cannot let another tick run
        ' this code again on top of it.
        Try

            '-- DESLIGA O TIMER ----------------------------------------------------------------------
            Timer1.Enabled = False
            '-----------------------------------------------------------------------------------------

            '-- ATUALIZA DADOS DO GRID COM INFORMAÇÃO DO DIA -----------------------------------------
            NovaData = Me.ControleCalendario1.ExibeDataSelecionado

            ' An empty value from ExibeDataSelecionado means no day is selected, and nothing
            ' happens. The grid reloads only when the day differs from the one last shown in
            ' txtDia, so ticks with an unchanged selection do no work. For example, picking
            ' another day sets txtDia to that day, switches to search type 0, sets both date boxes
            ' to it and reloads.
            If NovaData <> "" Then

                If CDate(NovaData).ToShortDateString <> txtDia.Text Then
                    txtDia.Text = CDate(NovaData).ToShortDateString
                    ' Setting the search type raises cboPesquisa_SelectedIndexChanged, which moves
                    ' focus to the start-date box; DoEvents lets that settle before the dates
                    ' change.
                    Me.cboPesquisa.SelectedIndex = 0
                    Application.DoEvents()
                    ' Both boxes get the same day, so the range covers only the day picked on the
                    ' calendar.
                    txtDataBusca1.DateTime = txtDia.Text
                    txtDataBusca2.DateTime = txtDia.Text
                    ' Passing True makes an empty day report that no records were found.
                    Me.CarregaGridControl(True)
                End If

            End If
            ' --------------------------------------------------------------------------------------------

            '-- LIGA O TIMER --------------------------------------------------------------------------
            Timer1.Enabled = True
            '-----------------------------------------------------------------------------------------

        Catch ex As Exception

            ' The timer is restarted before the error is reported, so one failure does not stop
            ' the calendar polling.
            Timer1.Enabled = True
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub

        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------

    '------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------
    '-- CONDITIONS -----------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------
    Private Sub ConditionsAdjustment()
        ' Adds two row-coloring rules to GridView2. Rows whose Data Vencimento is before today get
        ' a vertical tomato-to-red gradient, and rows whose Compensado is True get a plain white
        ' background. PageLoad calls this once, after the first grid load.
        Dim Condition As DevExpress.XtraGrid.StyleFormatCondition
        Try

            '-- CONDITION VENCIMENTO EM ATRASO -------------------------------------------------------------
            Condition = New DevExpress.XtraGrid.StyleFormatCondition()
            ' Today's date is read when the rule is built, so the cutoff stays at that day while
            ' the form remains open past midnight.
            Condition = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Less, Me.GridView2.Columns("Data Vencimento"), Now.ToShortDateString, Now.ToShortDateString)
            Condition.Appearance.BackColor = System.Drawing.Color.Tomato
            Condition.Appearance.BackColor2 = System.Drawing.Color.IndianRed
            Condition.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
            ' ApplyToRow colors the whole row, not just the date cell.
            Condition.ApplyToRow = True
            Me.GridView2.FormatConditions.Add(Condition)
            '-----------------------------------------------------------------------------------------------

            '-- CONDITION LINHAS PAGAS BRANCO --------------------------------------------------------------
            Condition = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Equal, Me.GridView2.Columns("Compensado"), True, True)
            ' Both colors of the gradient are white, so a compensated row shows as plain white.
            Condition.Appearance.BackColor = System.Drawing.Color.White
            Condition.Appearance.BackColor2 = System.Drawing.Color.White
            Condition.ApplyToRow = True
            Me.GridView2.FormatConditions.Add(Condition)
            '-----------------------------------------------------------------------------------------------

            Me.GridView2.RefreshData()

        Catch ex As Exception

        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------------


    '------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------
    '-- AJUSTES DO GRIDCONTROL -----------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        '----------------------------------------------------------------------------------------------------
        '-- EXPANDE OS GRUPOS ASSIM QUE FINALIZAR O EVENTO DE AGRUPAR ---------------------------------------
        '----------------------------------------------------------------------------------------------------

        Try

            ' Expands every group as soon as grouping changes, so newly formed groups start open.
            Me.GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Releasing the right mouse button toggles all groups between collapsed and expanded.
    ''' ArmazenaExpande remembers which state they were left in; other buttons are ignored.
    ''' </summary>
    Private Sub GridView2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        '----------------------------------------------------------------------------------------------------
        '-- RECOLHE OU EXPANDE OS GRUPOS QUE QUIZER COM O BOTAO DIREITO DO MOUSE ----------------------------
        '----------------------------------------------------------------------------------------------------

        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then

                ' The flag is updated together with the action, so the next right click does the
                ' opposite.
                If ArmazenaExpande = True Then

                    Me.GridView2.CollapseAllGroups()
                    ArmazenaExpande = False

                Else

                    Me.GridView2.ExpandAllGroups()
                    ArmazenaExpande = True

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking a row starts payment of the focused row, the same path used by Enter and the
    ''' compensate menu item.
    ''' </summary>
    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        '------------------------------------------------------------------------------------------------------------
        '-- DBCLIQUE PARA COMPENSAR A CONTA, JA QUE DB NÃO TEM OPCAO PARA ISSO ------------------------------------
        '------------------------------------------------------------------------------------------------------------

        Try
            Me.PagamentoConta()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        '------------------------------------------------------------------------------------------------------------
        '-- ENTER NO DB PARA COMPENSAR A CONTA, JA QUE DB NÃO TEM OPCAO PARA ISSO ---------------------------------
        '------------------------------------------------------------------------------------------------------------

        Try
            ' Enter in the grid starts payment of the focused row.
            If e.KeyCode = Keys.Enter Then
                Me.PagamentoConta()
                ' Leaving Handled False lets the key continue to its usual processing after the
                ' payment flow returns.
                e.Handled = False
            End If
        Catch ex As Exception

        End Try

    End Sub
    ' --------------------------------------------------------------------------------------------------------------


    '------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------
    '-- PROCESSA PAGAMENTO DA PRIMEIRA CONTA BATIDO NO GRID DO CALENDARIO VIA KEYDOWN ---------------------------
    '------------------------------------------------------------------------------------------------------------
    Private Function PagamentoConta() As Boolean

        ' Pays the focused row of GridView2 after a series of gates, each of which leaves the
        ' result False without paying. The gates are: no rows, no focused data row, missing access
        ' right, row already paid, and a failed pending-account check when financial control is
        ' on. If more than one unpaid row is marked, the user may switch to PgtoMultiplo, whose
        ' result becomes this one. Otherwise, the payment screen opens for the focused row's
        ' control number and the grid reloads afterwards.
        Dim ContMarcado As Integer
        Dim Cont As Integer

        PagamentoConta = False

        Try


            '-- CHECA NUMERO DE  REGISTROS ---------------------------------------------------------------------
            If Me.GridView2.RowCount = 0 Then
                PagamentoConta = False
                Exit Function
            End If
            '---------------------------------------------------------------------------------------------------

            '-- NENHUM REGISTRO POSICIONADO ----------------------------------------------------------------------
            If Me.GridView2.FocusedRowHandle < 0 Then
                ' A negative handle means no data row is focused, for example when a group row has
                ' focus.
                PagamentoConta = False
                Exit Function
            End If
            '-----------------------------------------------------------------------------------------------------

            '-- CHECA DIREITO DE ACESSO ------------------------------------------------------------------------
            If ComCLS.ChecaDireitoAcesso("EFETUA PAGAMENTO DE CONTAS A PAGAR", _
                                         Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MsgBox("Acesso negado!", vbExclamation, Config.paf_nome)
                Exit Function
            End If
            '---------------------------------------------------------------------------------------------

            '-- CHECA SE A CONTA JA FOI PAGA -------------------------------------------------------------
            If Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Pagamento") = "Checked" Then
                ' Reads Pagamento as display text and compares it with "Checked", and does so
                ' before the pending-account check, so an already paid row is refused without that
                ' extra query.
                MontaMsgBox("Essa conta ja foi paga !", 2, Config.paf_nome)
                Exit Function
            End If
            '---------------------------------------------------------------------------------------------

            '-- CHECA SE USA CONTROLE FINANCEIRO DE CONTAS ----------------------------------------------
            If Config.Config_Financeiro_Usar_Controle_Financeiro Then

                ' When financial control is on, ContaVerificaPendencia is called with the current
                ' time, store and web flag. A False result stops the payment without a message
                ' from this method.
                If ComCLS.ContaVerificaPendencia(Config.ConexaoDados, Now, ClasseFuncoesGerais.ConfigLoja, Config.TemWEB, True) = False Then
                    PagamentoConta = False
                    Exit Function
                End If

            End If
            '-----------------------------------------------------------------------------------------------

            ContMarcado = 0
            ' Counts rows that are both marked and unpaid over data row handles 0 to DataRowCount
            ' - 1, so group rows are not counted. For example, four marked rows of which one is
            ' already paid give ContMarcado 3.
            For Cont = 0 To Me.GridView2.DataRowCount - 1
                If Me.GridView2.GetRowCellValue(Cont, "Marcar") = True And _
                    Me.GridView2.GetRowCellValue(Cont, "Pagamento") = False Then
                    ContMarcado = ContMarcado + 1
                End If
            Next
            '-- VERIFICA QUANTOS ITENS ESTÃO MARCADOS ------------------------------------------------------

            '-- CHAMADO 1287 -- ---------------------------------------------------------------------------------------
            '-- PERGUNTA SE DESEJA ABRIR PAGAMENTO DE MULTIPLAS"   -------------------------------------------------
            '----------------------------------------------------------------------------------------------------------
            If ContMarcado > 1 Then

                ' With two or more unpaid marks, the message names the focused row's control
                ' number and asks whether to switch to multiple payment. Answering No falls
                ' through and pays only the focused row, leaving the marks as they are.
                If MontaMsgBox("Voce selecionou mais de uma conta para pagamento, porem escolheu a funcao de pagamento unico do controle: " & _
                    Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "N Controle") & ", " & _
                    "deseja ir para a funcao de pagamento multiplo ?", 5, Config.paf_nome) = MsgBoxResult.Yes Then

                    ' Returns whatever PgtoMultiplo returns, and the single payment below is not
                    ' run.
                    If PgtoMultiplo() Then
                        PagamentoConta = True
                    Else
                        PagamentoConta = False
                    End If

                    Exit Function

                End If
            End If
            '----------------------------------------------------------------------------------------------------------

            '-- CHAMA A TELA DE PAGAMENTO ------------------------------------------------------------------------
            If TelaPagamentoConta(Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "N Controle"), False) = False Then
                ' A False result from the payment screen ends here before the reload, so the grid
                ' keeps its current rows and the result stays False.
                Exit Function
            End If
            '-----------------------------------------------------------------------------------------------------

            '-- RECARREGA GRID APOS PAGAMENTO 
            If Me.CarregaGridControl(True) = False Then
                ' A reload that finds no rows also counts as failure here, even though the payment
                ' itself went through.
                PagamentoConta = False
                Exit Function
            End If
            '------------------------------------------------------------------------------------------------------

            PagamentoConta = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function

        End Try
    End Function
    '--------------------------------------------------------------------------------------------------------------


    '--------------------------------------------------------------------------------------------------------------
    '--------------------------------------------------------------------------------------------------------------
    '-- EXPANDE O CALENDARIO MINI PARA A TELA TODA ------------------------------------------------------
    '--------------------------------------------------------------------------------------------------------------
    Private Function ExpandeCalendario() As Boolean
        '---------------------------------------------------------------------------------------------------------

        Try
            '-- VERIFICA PARA QUAL PARTE IRÁ IR O PANEL-DATAGRID -----------------------------------------------
            If PanelExpandido = True Then
                '---------------------------------------------------------------------------------------------------

                '-- DEFINE PARTE ANTIGA EM QUE ERA ------------------------------------------------------------------
                panelDataGrid.Width = CInt(PanelOriginal)
                '----------------------------------------------------------------------------------------------------

                '---- RETIRA EXPANSÃO -----------------------------------------------------------------------------
                Me.GridView2.ClearGrouping()
                ' Returning to the narrow layout drops any grouping the user added and groups by
                ' the due-date column again; the panel width was restored from PanelOriginal just
                ' above.
                Me.Col_Vencimento.Group()
                ' Hides the five columns that only the widened layout shows.
                Me.Col_Pl1.Visible = False
                Me.Col_Pl2.Visible = False
                Me.Col_DtEmissao.Visible = False
                Me.Col_DtPgto.Visible = False
                Me.Col_ValorPgto.Visible = False
                '--------------------------------------------------------------------------------------------------

                '-- MUDA CAPTION DO BOTAO DO MENU --------------------------------------------------------------------
                Me.btnMenuCalendarioGrande.Caption = "Expande Lista"
                ' Flipping the flag here makes the next call widen the panel again and switches
                ' printing back to portrait.
                PanelExpandido = False
                '-----------------------------------------------------------------------------------------------------

                Exit Function

            Else

                ' -- FAZ A EXPANSAO DA GRID -------------------------------------------------------------------
                panelDataGrid.Width = (Me.Width - 26)
                ' Widening sets the panel to the form width minus 26 and shows the five extra
                ' columns without touching grouping. For example, a form 1280 wide gives a panel
                ' 1254 wide.
                Me.Col_Pl1.Visible = True
                Me.Col_Pl2.Visible = True
                Me.Col_DtEmissao.Visible = True
                Me.Col_DtPgto.Visible = True
                Me.Col_ValorPgto.Visible = True

                '-- MUDA CAPTION DO BOTAO DO MENU --------------------------------------------------------------------
                Me.btnMenuCalendarioGrande.Caption = "Comprime Lista"
                ' While this is True, PrintCalendario prints in landscape to fit the extra
                ' columns.
                PanelExpandido = True
                '-----------------------------------------------------------------------------------------------------

            End If

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function

        End Try

    End Function
    '--------------------------------------------------------------------------------------------------------------

    Private Sub FRM_Calendario_Contas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            ' Any resize, including a restore or minimize, puts the window straight back to
            ' maximized.
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception

        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------------------
    '-- PRINT DO RELATORIO DA TELA ---------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------------------
    Private Sub PrintCalendario(ByVal Impresso As Boolean)

        ' Builds a print document from GridControl2 with a header area, a page-number footer and
        ' fixed margins, then shows it. When Impresso is False, the preview opens. When Impresso
        ' is True, the print dialog opens if ImpressoraEscolhida is set, and the preview
        ' otherwise. The printing system and the link are disposed after the dialog returns.
        Dim link As DevExpress.XtraPrinting.PrintableComponentLink
        Dim pageHeaderFooter As DevExpress.XtraPrinting.PageHeaderFooter
        Dim footer0 As DevExpress.XtraPrinting.PageFooterArea

        Try

            ' An empty grid stops here, before the wait cursor is set or any printing object is
            ' created.
            If Me.GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            link = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            link.Component = Me.GridControl2

            ' Both branches set the same dates. With multi-store licensing, the title also carries
            ' the default store's name.
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Calendario de Contas a Pagar"
                arzDataUmRelatorio = txtDataBusca1.Text
                arzDataDoisRelatorio = txtDataBusca2.Text
            Else
                TituloRelatorio = "Calendario de Contas a Pagar - Loja: " & ComCLS.ConfigLojaPadraoTexto
                arzDataUmRelatorio = txtDataBusca1.Text
                arzDataDoisRelatorio = txtDataBusca2.Text
            End If

            ' The header handler is attached, and the title, dates and Figura are all assigned,
            ' before CreateDocument below, which is when the link builds its pages and raises the
            ' header event.
            AddHandler link.CreateInnerPageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            footer0 = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is the page number and [Pages #] is the page count.
            footer0.Content.Add("Página [Page #] of [Pages #]")
            footer0.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Passing Nothing as the header leaves only the footer, and Near alignment places the
            ' page text at the top of the footer area.
            pageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer0)
            Figura = CType(Me.PictureBox1.Image, System.Drawing.Bitmap)

            link.PageHeaderFooter = pageHeaderFooter

            link.Margins.Bottom = 70
            link.Margins.Top = 110
            link.Margins.Left = 10
            link.Margins.Right = 10

            ' The widened layout has five more columns, so it prints landscape; the narrow layout
            ' prints portrait.
            If Me.PanelExpandido = True Then
                link.Landscape = True
            Else
                link.Landscape = False
            End If

            link.PrintingSystem.ShowMarginsWarning = False
            ' The document is built here, once, with the settings above; the dialogs below only
            ' show or print it.
            link.CreateDocument()

            If Impresso Then

                ' An empty printer name falls back to the preview even when printing was asked
                ' for.
                If ImpressoraEscolhida = "" Then
                    link.ShowPreviewDialog()
                Else
                    link.PrintDlg()
                End If

            Else
                link.ShowPreviewDialog()
            End If
            ' The link created its own PrintingSystem at the start, so that system is disposed
            ' before the link itself.
            link.PrintingSystem.Dispose()
            link.Dispose()

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub

        Finally

            Me.Cursor = Cursors.Default

        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------------------
    '-- MARCA E DESMARCA TODOS NO MENU <F8> ------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------------------
    Private Sub ClickFieldMarca()
        ' Marks every unpaid row, or clears the mark on every row, depending on ClickMarcado. It
        ' then flips ClickMarcado and the menu caption so the next call does the opposite. Paid
        ' rows are never marked, but they are unmarked. For example, with ClickMarcado True and
        ' rows paid, unpaid and unpaid, only the second and third rows get marked and the caption
        ' switches to unmark.
        Dim cont As Integer
        Try

            For cont = 0 To Me.GridView2.DataRowCount - 1

                ' Clearing ignores the paid flag, so a mark left on a paid row from any source is
                ' removed too.
                If ClickMarcado = False Then
                    '-- DESMARCO TODOS MESMO QUE JA TENHA SIDO PAGOS  ----------------------------------------------------------------- 
                    Me.GridView2.SetRowCellValue(cont, "Marcar", ClickMarcado)
                Else
                    '-- MARCO TODOS QUE NÃO TENHAO SIDO PAGOS ------------------------------------------------------------------------ 
                    If Me.GridView2.GetRowCellValue(cont, "Pagamento") = False Then
                        Me.GridView2.SetRowCellValue(cont, "Marcar", ClickMarcado)
                    End If

                End If

            Next

            ' --------------------------------------------------------------------------------------------------------------
            If ClickMarcado = True Then
                Me.btnMenuMarcaDesmarca.Caption = "Desmarca Todas"
                ClickMarcado = False
            Else
                Me.btnMenuMarcaDesmarca.Caption = "Marca Todas"
                ClickMarcado = True
            End If

            ' PostEditor and UpdateCurrentRow commit any open cell edit and the focused row, so
            ' the new marks reach the data source.
            Me.GridView2.PostEditor()
            Me.GridView2.UpdateCurrentRow()

        Catch ex As Exception

        End Try
    End Sub

    '-------------------------------------------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------------------------------------------
    '-- MONTA ARRY MARCADO E VERIFICA EXISTENCIA DE ALGUM JA PAGO PARA DESMARCAR ---------------------------------------
    '-------------------------------------------------------------------------------------------------------------------

    Private Function PgtoMultiplo() As Boolean

        ' Collects every marked unpaid row into ContaPagar, starting at slot 1, and clears the
        ' marks on rows that are already paid. It requires at least two collected rows, rechecks
        ' pending accounts, reports the cleared marks, and opens the payment screen in multiple
        ' mode before reloading the grid. Returns True only when both the payment screen and the
        ' reload succeed.
        Dim cont, retorno, ContDesmarcado As Integer

        PgtoMultiplo = False

        Try

            '-- CHECA DIREITO DE ACESSO ------------------------------------------------------------------------
            If ComCLS.ChecaDireitoAcesso("EFETUA PAGAMENTO DE CONTAS A PAGAR", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MsgBox("Acesso negado!", vbExclamation, Config.paf_nome)
                Exit Function
            End If
            ' --------------------------------------------------------------------------------------------------------------

            Me.GridView2.PostEditor()
            ' Commits a checkbox the user may still be editing, so the Marcar values read in the
            ' loop below are current.
            Me.GridView2.UpdateCurrentRow()

            retorno = 1
            ' retorno is the next free slot, starting at 1. ContaPagar is cleared first so entries
            ' from an earlier call do not remain in its slots.
            LimpaArrayContaPagar()

            ContDesmarcado = 0
            For cont = 0 To Me.GridView2.DataRowCount - 1 '-- LIMPA MARCADO ANTERIOR ---------------------
                ' Marked paid rows are unmarked and counted. Marked unpaid rows are copied into
                ' the array; unmarked rows are skipped.
                If Me.GridView2.GetRowCellValue(cont, "Marcar") = True Then
                    If Me.GridView2.GetRowCellValue(cont, "Pagamento") = True Then
                        Me.GridView2.SetRowCellValue(cont, "Marcar", False)
                        ContDesmarcado = ContDesmarcado + 1
                    Else
                        '-- TRANSFERE AS ENTRADAS ---------------------------------------------------------------
                        ContaPagar(retorno).Controle = Me.GridView2.GetRowCellDisplayText(cont, "N Controle")
                        ' Control number and value are copied as display text. For example, marked
                        ' rows paid, unpaid and unpaid fill slots 1 and 2, leave retorno at 3 and
                        ' set ContDesmarcado to 1.
                        ContaPagar(retorno).Valor = Me.GridView2.GetRowCellDisplayText(cont, "Valor")
                        retorno = retorno + 1
                        '-----------------------------------------------------------------------------------------
                    End If
                End If
            Next

            Application.DoEvents()

            '-- CHECA SE TEM PELO MENOS 2 REGISTROS MARCADOS -----------------------------------------
            If CDblMister(ContaPagar(2).Controle) = 0 Then
                MontaMsgBox("Para usar essa rotina deve-se ter no minimo 2 registros marcados !", 2, Config.paf_nome)
                Exit Function
            End If
            '----------------------------------------------------------------------------------------

            '-- CHECA SE DEU ALGUM REGISTRO MARCADO O PAGAMENTO POR OUTRO USUARIO -----------------
            If Config.Config_Financeiro_Usar_Controle_Financeiro Then

                ' This pending-account check runs after the marks have been adjusted, so stopping
                ' here keeps the paid rows unmarked.
                If ComCLS.ContaVerificaPendencia(Config.ConexaoDados, Now, ClasseFuncoesGerais.ConfigLoja, Config.TemWEB, True) = False Then
                    PgtoMultiplo = False
                    Exit Function
                End If

            End If
            '---------------------------------------------------------------------------------------

            If ContDesmarcado = 1 Then
                ' The user is told about the cleared marks only after both checks pass, with a
                ' singular message for one row and a plural one for more.
                MontaMsgBox("O registro que estava marcado e ja havia sido pago foi desmarcado !", 1, Config.paf_nome)
            ElseIf ContDesmarcado > 1 Then
                MontaMsgBox("Os registros que estavam marcados e ja haviam sido pagos foram desmarcados !", 1, Config.paf_nome)
            End If

            '-- CHAMA A TELA DE PAGAMENTO ------------------------------------------------------------------
            If TelaPagamentoConta("", True) = False Then
                PgtoMultiplo = False
                Exit Function
            End If
            ' -------------------------------------------------------------------------------------------------

            '-- RECARREGA GRID APOS PAGAMENTO 
            If Me.CarregaGridControl(True) = False Then
                ' As in PagamentoConta, a reload with no rows makes the result False even after
                ' payment.
                PgtoMultiplo = False
                Exit Function
            End If
            '------------------------------------------------------------------------------------------------------

            PgtoMultiplo = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function

        End Try
    End Function


    '------------------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------
    '-- BOTOES DO MENU <nBarMenu> -----------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' Leaving through the menu goes through Finaliza's confirmation.
            Me.Finaliza()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any change of search type, by the user or by the timer, moves focus to the start-date box.
    ''' </summary>
    Private Sub cboPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPesquisa.SelectedIndexChanged
        Try
            Me.txtDataBusca1.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCompensar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCompensar.ItemClick
        '---------------------------------------------------------------------------------------------------------
        '-- ITEM DE MENU QUE COMPENSA CONTA -- F2 ----------------------------------------------------------------
        '---------------------------------------------------------------------------------------------------------

        Try
            ' Compensate menu item: the same single-payment path as double-click and Enter.
            Me.PagamentoConta()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuCompensarMarcados_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCompensarMarcados.ItemClick
        '------------------------------------------------------------------------------------------------------------------------
        '-- ITEM DO MENU QUE COMPENSA SELECIONADOS <F3> -------------------------------------------------------------------------
        '------------------------------------------------------------------------------------------------------------------------

        Try

            ' Goes straight to multiple payment without the single-payment prompt; the returned
            ' result is not used.
            Me.PgtoMultiplo()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuMarcaDesmarca_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcaDesmarca.ItemClick
        '---------------------------------------------------------------------------------------------------------
        '-- ITEM DE MENU QUE MARCA - DESMARCA TODOS -- <F8> ------------------------------------------------------
        '---------------------------------------------------------------------------------------------------------

        Try

            ' Each click alternates between marking and clearing, following ClickMarcado.
            Me.ClickFieldMarca()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCalendarioGrande_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCalendarioGrande.ItemClick
        '------------------------------------------------------------------------------------------------------------------
        '-- ITEM DE MENU PARA AUMENTAR O CALENDARIO PARA A TELA TODA -- <F9> ------------------------------------------
        '------------------------------------------------------------------------------------------------------------------

        Try
            ' Each click alternates between the widened and the narrow grid layout.
            Me.ExpandeCalendario()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimir.ItemClick
        '-------------------------------------------------------------------------------------------------------------------
        '-- ITEM DE MENU DE IMPRESSÃO DO RELATORIO DA TELA - [F10] --------------------------------------------------------
        ' ------------------------------------------------------------------------------------------------------------------

        Try

            ' Passing False always opens the print preview.
            Me.PrintCalendario(False)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        '-- Data 30/01/2008 -------------------------------------------------------------------------
        '-- Chamado 218 -----------------------------------------------------------------------------
        '-- Na opcao EXPORTA > EXCEL, na tela de calendario de vencimentos (menu Reporst > Calendario 
        '-- vencimentos), esta dando erro em arquivos grandes, depois de gerar o arquivo, nao estao 
        '-- achando o arquivo "gerado"/ final  em excel. --------------------------------------------

        Try
            ' Exports only when the grid has data rows; otherwise it warns that the list is empty.
            If Me.GridView2.DataRowCount > 0 Then


                ' The file name joins a prefix, the start-date text and the end-date text with
                ' their slashes removed and "a" between them, then "LJ", the store number and the
                ' extension. It is passed with a fixed reports folder and a file-type filter for
                ' the save step. The Excel export receives GridControl2, while the other two
                ' exports receive GridView2.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTCalendarioContaDT" & _
                                       Replace(Me.txtDataBusca1.Text, "/", "") & "a" & _
                                       Replace(Me.txtDataBusca2.Text, "/", "") & "LJ" & _
                                       ClasseFuncoesGerais.ConfigLoja & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MsgBox("Lista sem dados !", vbExclamation, Config.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        '-- Data 30/01/2008 -------------------------------------------------------------------------
        '-- Chamado 218 -----------------------------------------------------------------------------
        '-- Na opcao EXPORTA > EXCEL, na tela de calendario de vencimentos (menu Reporst > Calendario 
        '-- vencimentos), esta dando erro em arquivos grandes, depois de gerar o arquivo, nao estao 
        '-- achando o arquivo "gerado"/ final  em excel. --------------------------------------------

        '-- EXPORTA PARA HTML --------------------------------------------------------------------------
        Try
            If Me.GridView2.DataRowCount > 0 Then

                ' Same naming scheme as the Excel export, with an .html extension and an HTML
                ' filter.
                ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTCalendarioContaDT" & _
                                     Replace(Me.txtDataBusca1.Text, "/", "") & "a" & _
                                     Replace(Me.txtDataBusca2.Text, "/", "") & "LJ" & _
                                     ClasseFuncoesGerais.ConfigLoja & _
                                     ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", vbExclamation, Config.paf_nome)

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuExportarTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTxt.ItemClick
        '-- Data 30/01/2008 -------------------------------------------------------------------------
        '-- Chamado 218 -----------------------------------------------------------------------------
        '-- Na opcao EXPORTA > EXCEL, na tela de calendario de vencimentos (menu Reporst > Calendario 
        '-- vencimentos), esta dando erro em arquivos grandes, depois de gerar o arquivo, nao estao 
        '-- achando o arquivo "gerado"/ final  em excel. -------------------------------------------
        '-- EXPORTA PARA TXT --------------------------------------------------------------------------

        Try
            If Me.GridView2.DataRowCount > 0 Then

                ' Same naming scheme with a .txt extension; the two extra trailing arguments are
                ' passed only to the text export.
                ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTCalendarioContaDT" & _
                                       Replace(Me.txtDataBusca1.Text, "/", "") & "a" & _
                                       Replace(Me.txtDataBusca2.Text, "/", "") & "LJ" & _
                                       ClasseFuncoesGerais.ConfigLoja & _
                                       ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MsgBox("Lista sem dados !", vbExclamation, Config.paf_nome)

            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
