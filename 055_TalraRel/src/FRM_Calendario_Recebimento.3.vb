' Settles and reverses receivables on the receipts calendar, for one grid row or for every marked
' row, and also handles the grid's look, the panel toggle and printing. To settle a row, the code
' loads its values into shared Armazena* fields and checks them. It then writes a cash book entry,
' marks the record settled, and for card or ticket receipts with a fee it raises a payable.
' Multi-row settlement first runs VerificaMultiplosPagamentos to prune and count the marked rows,
' then calls QuitaRecebimento once per row in multiple mode and refreshes the calendar and grid
' once at the end. Reversal removes the cash entry and any child payable before clearing the
' settled flag.
Imports System.Data.OleDb
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports ClassesSelleRioNet.ClassesFuncoesGridView
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Partial Public Class FRM_Calendario_Recebimento
    Inherits System.Windows.Forms.Form

    '===> ARMAZENAVALORLINHA
    '===> VARIAVEIS DE SUPORTE ENTRE FUNÇÕES

#Region "REGRAS DE RECEBIMENTO"

    '===> QuitaRecebimento
    Private Function QuitaRecebimento(Optional ByVal Multiplo As Boolean = False, Optional ByVal Linha As Integer = 0, Optional ByVal Ultimo As Boolean = False) As Boolean

        ' The function starts as False, so any Exit Function below reports failure to the caller.
        ' RotinaErro names this routine for the shared error handlers in the Catch block.
        QuitaRecebimento = False
        UsarCLS.RotinaErro = "QuitaRecebimento"

        Try

            '================================================================================================================================
            'QUITA A CONTA
            '================================================================================================================================
            If Multiplo Then
                ' In multiple mode the caller passes the grid row index, so the shared fields are
                ' loaded from that row rather than from the focused row.
                If Not ArmazenaValorLinha(Multiplo, Linha) Then
                    Exit Function
                End If
            Else

                ' With CompensarUnico True, VerificaMultiplosPagamentos returns True only when
                ' fewer than two uncompensated rows are marked. A False result therefore means
                ' several rows are marked, and the user is offered the multi-row routine. Whatever
                ' the answer, execution then goes on to settle the focused row.
                If Not VerificaMultiplosPagamentos(True) Then
                    If MsgBox("Foi marcado mais de um item na lista, deseja ir para a função de pagamento Multiplo?", vbQuestion + vbYesNo + vbDefaultButton1, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                        If CompensarMarcados() Then
                            MsgBox("Registros compensados com sucesso !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        End If
                    End If
                End If

                ' The single-row path reads the focused row, which is why no row index is passed.
                If Not ArmazenaValorLinha(False) Then
                    Exit Function
                End If
            End If

            '*************************************************************************************************************************
            'VALIDAÇÕES
            '*************************************************************************************************************************
            If ArmazenaCompensado Then
                ' Already-settled rows are skipped silently in multiple mode, so a batch is not
                ' interrupted by one message per row.
                If Not Multiplo Then MsgBox("Registro ja compensado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Both sides are reduced to dates, so a row due today passes and only strictly future
            ' due dates are blocked. For example, a due date of tomorrow is rejected even at 23:59
            ' today.
            If CDate(ArmazenaDtVencimento) > CDate(Now.ToShortDateString) Then
                If Multiplo Then
                    ' In multiple mode the row is only counted. CompensarMarcados later turns this
                    ' count into one singular or plural message.
                    ArmazenaDtVencimentoMultiplo = ArmazenaDtVencimentoMultiplo + 1
                    Exit Function
                Else
                    MsgBox("A data de vencimento desse registro é " & CDate(ArmazenaDtVencimento).ToShortDateString & ", para compensá-lo hoje use a função de antecipação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            If ArmazenaCartao Or ArmazenaTicket Then
                ' DefiniPlanosPagamento clears both account names and fills Plano 2 before Plano
                ' 1. Any failure inside it therefore leaves at least one of the names empty, and
                ' the checks below report which lookup came up short.
                If Not DefiniPlanosPagamento() Then
                    If ArmazenaPlano2_CP = "" Then
                        MsgBox("Não foi encontrado nenhum (PLANO DE CONTAS 2) como Grupo DRE (TAXAS ADMINISTRATIVAS), este registro não será compensado. Defina-o no cadastro de plano de contas !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If
                    If ArmazenaPlano1_CP = "" Then
                        MsgBox("Plano de contas (" & ArmazenaPlano2_CP & ") sem nenhum PLANO DE CONTAS 1 associado, este registro não será compensado. Defina-o no cadastro de plano de contas !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            If Not Multiplo Then
                ' MontaMsgBox style 4 is a Yes/No prompt, and 7 is the No result, so answering No
                ' leaves the record untouched. Batch mode skips this prompt entirely.
                If CDbl(MontaMsgBox("Compensar ?", 4, UsarCLS.paf_nome)) = 7 Then
                    Exit Function
                End If
            End If

            '*************************************************************************************************************************
            'LANÇA ENTRADA NO LIVRO CAIXA
            '*************************************************************************************************************************
            If Not UsarCLS.CalendarioInsertFinanceiro(UsarCLS.ConexaoDados, ArmazenaContaDeposito, UsarCLS.ConfigLoja, ArmazenaDtHoraAbertura, ArmazenaValorTotal, Nothing, UsarCLS.ConfigUsuarioNome, ArmazenaValorTotal, ArmazenaControle, ArmazenaPagamento, ArmazenaFechamento, ArmazenaCaixa, ArmazenaPlano1, ArmazenaPlano2, "0", ("MOVIMENTO DO DIA " & CDate(ArmazenaDtCaixa).ToShortDateString & " - FECHAMENTO " & ArmazenaFechamento & " - CAIXA " & ArmazenaCaixa), Now, ArmazenaDtVencimento, Nullo) Then Exit Function

            '*************************************************************************************************************************
            'COMPENSA A CONTA
            '*************************************************************************************************************************
            If Not UsarCLS.CalendarioRealizaBaixa(UsarCLS.ConexaoDados, ArmazenaControle, UsarCLS.ConfigLoja, True, UsarCLS.ConfigUsuarioNome, Now) Then Exit Function
            '*************************************************************************************************************************
            'LANÇA CONTAS A PAGAR
            '*************************************************************************************************************************
            If ArmazenaCartao Or ArmazenaTicket Then
                ' A payable is raised only for card or ticket receipts whose administrative fee is
                ' positive. A zero fee settles the record without one.
                If CDbl2(ArmazenaValorTaxa) > 0 Then
                    ' A failure here only warns the user. The cash entry and the settlement above
                    ' are not rolled back, so the record stays settled.
                    If Not LancaContasPagar(Multiplo, Ultimo) Then
                        MsgBox("Erro ao gerar contas a Pagar", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                    End If
                End If
            End If

            ' Only single-row mode refreshes here. In batch mode CompensarMarcados refreshes once
            ' after the loop, so the grid rows it is iterating are not rebuilt mid-loop.
            If Not Multiplo Then
                If Not PreencheDiaCalendario() Then
                    Exit Function
                End If
                If Not FiltraGrade(False) Then
                    Exit Function
                End If
            End If

            QuitaRecebimento = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The helper shows its own errors; any exception escaping it is discarded here so the click
    ''' never crashes the form.
    ''' </summary>
    Private Sub PbMenuCompensarMarcados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCompensarMarcados.Click
        Try
            If CompensarMarcados() Then
                MsgBox("Registros compensados com sucesso !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    '===> CompensarMarcados
    Private Function CompensarMarcados() As Boolean

        ' Returns True only after the loop finishes and the calendar and grid have been refreshed
        ' without error.
        CompensarMarcados = False
        UsarCLS.RotinaErro = "CompensarMarcados"

        Try
            '*************************************************************************************************************************
            'VERIFICA MULTIPLOS
            '*************************************************************************************************************************
            If Not VerificaMultiplosPagamentos() Then Exit Function
            ' These calls commit a checkbox edit that is still open in the grid, so the "Marcar"
            ' values read in the loop are current. VerificaMultiplosPagamentos has already
            ' unmarked settled rows.
            GridView1.PostEditor()
            GridView1.UpdateCurrentRow()

            '*************************************************************************************************************************
            'QUITA OS REGISTROS
            '*************************************************************************************************************************

            Dim i As Integer
            ' This is cleared before the batch so it only holds values from this run.
            ArmazenaControlesGerados = ""

            ' Each marked row is settled independently and its result is ignored, so one failing
            ' row does not stop the others.
            For i = 0 To GridView1.DataRowCount - 1
                If GridView1.GetRowCellValue(i, "Marcar") = True Then
                    ' Ultimo is True only when the grid's last data row is itself marked. If the
                    ' last marked row sits higher up, no call receives True.
                    If i = GridView1.DataRowCount - 1 Then
                        QuitaRecebimento(True, i, True)
                    Else
                        QuitaRecebimento(True, i)
                    End If
                End If
            Next

            '*************************************************************************************************************************
            'MSG DE DATAS NÃO ACOMPANHADAS
            '*************************************************************************************************************************
            If ArmazenaDtVencimentoMultiplo = 1 Then
                MsgBox("Algum registro marcado estava com data de vencimento maior que hoje e não foi compensado, para compensá-lo hoje use a função de antecipação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            ElseIf ArmazenaDtVencimentoMultiplo > 1 Then
                MsgBox("Foram marcados registros que estavam com data de vencimento maior que hoje e não foram compensados, para compensá-los hoje use a função de antecipação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If

            If Not PreencheDiaCalendario() Then Exit Function
            If Not FiltraGrade(False) Then Exit Function
            ' DoEvents lets the grid repaint after the refresh before the success message is shown
            ' by the caller.
            System.Windows.Forms.Application.DoEvents()
            CompensarMarcados = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Scans the marked rows, unmarks any that are already settled, and copies the control number
    ''' of each remaining one into ContasReceber, starting at index 1. The result depends on
    ''' CompensarUnico: in batch mode it is True when at least two uncompensated rows remain marked;
    ''' in single mode it is True when fewer than two remain.
    ''' </summary>
    Private Function VerificaMultiplosPagamentos(Optional ByVal CompensarUnico As Boolean = False) As Boolean

        VerificaMultiplosPagamentos = False
        UsarCLS.RotinaErro = "VerificaMultiplosPagamentos"

        Try

            '================================================================================================================================
            'VERFICA SE HA MULTIPLOS PAGAMENTOS
            '================================================================================================================================
            Dim i As Integer
            Dim J As Integer
            Dim ControlesRegistrado As Integer
            GridView1.PostEditor()
            GridView1.UpdateCurrentRow()

            ' J starts at 1, so ContasReceber(2) holds the second uncompensated marked row. Both
            ' return tests depend on that slot.
            J = 1
            ' The array is reset before filling, so slot 2 reflects only this scan.
            LimpaArrayContasReceber()

            ControlesRegistrado = 0

            For i = 0 To GridView1.DataRowCount - 1
                If GridView1.GetRowCellValue(i, "Marcar") = True Then

                    ' A settled row cannot be settled again, so it is unmarked and counted for the
                    ' notice below. For example, if marked rows A (open), B (settled) and C (open)
                    ' are scanned, B is unmarked, the count becomes 1, slot 1 gets A and slot 2
                    ' gets C.
                    If GridView1.GetRowCellValue(i, "Compensado") = True Then
                        GridView1.SetRowCellValue(i, "Marcar", False)
                        ControlesRegistrado = ControlesRegistrado + 1
                    Else
                        ContasReceber(J).Controle = GridView1.GetRowCellDisplayText(i, "N Controle")
                        J = J + 1
                    End If

                End If
            Next
            System.Windows.Forms.Application.DoEvents()

            If CompensarUnico Then
                ' Single-row mode returns True when slot 2 is empty, meaning at most one open row
                ' is marked. Otherwise it returns False silently, and the unmark notice is
                ' skipped.
                If CDblMister(ContasReceber(2).Controle) = 0 Then
                    VerificaMultiplosPagamentos = True
                    Exit Function
                End If
                Exit Function
            Else
                ' The notice is in the singular for one unmarked row and in the plural for more.
                If ControlesRegistrado = 1 Then
                    MsgBox("O registro que estava marcado e havia sido compensado foi desmarcado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                ElseIf ControlesRegistrado > 1 Then
                    MsgBox("Os registros que estavam marcados e haviam sido compensados foram desmarcados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End If
            End If

            ' Batch mode needs at least two open marked rows. With only one, the user is told to
            ' use single settlement and False is returned.
            If CDbl2(ContasReceber(2).Controle) = 0 Then
                MsgBox("Para usar essa rotina deve-se ter no minimo 2 registros marcados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            VerificaMultiplosPagamentos = True

        Catch ex As Exception
            ' On an exception the message is shown and the function returns False.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Errors inside the reversal are handled there; this handler only keeps exceptions from
    ''' escaping the click.
    ''' </summary>
    Private Sub PbMenuDescompensar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuDescompensar.Click
        Try
            CancelaQuitacao()
        Catch ex As Exception
        End Try
    End Sub

    '===> CancelaQuitacao
    Private Function CancelaQuitacao() As Boolean

        ' Reverses a settlement on the focused row. It removes the cash entry and, for card or
        ' ticket receipts, the child payable, then clears the settled flag and refreshes the
        ' calendar.
        CancelaQuitacao = False
        UsarCLS.RotinaErro = "CancelaQuitacao"

        Try

            '================================================================================================================================
            'BENDO PARA EXCLUIR A CONTA
            '================================================================================================================================
            If Not ArmazenaValorLinha(False) Then Exit Function
            ' Only settled rows can be reversed. MontaMsgBox style 2 is a plain notice here.
            If Not ArmazenaCompensado Then
                MontaMsgBox("Esse registro nao esta compensado !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            '================================================================================================================================
            'EXLUI A ENTRADA NO LIVRO CAIXA
            '================================================================================================================================
            If CDblMister(ArmazenaContaDeposito) = 0 Then
                If Not CDbl(MontaMsgBox("Descompensar ?", 4, UsarCLS.paf_nome)) = 7 Then
                Else
                    Exit Function
                End If
            Else
                Dim Msg As String
                ' The warning names every record that will be cancelled. Card and ticket receipts
                ' also generated a payable and a cash outflow.
                If ArmazenaCartao Or ArmazenaTicket Then
                    Msg = "Este recebimento foi compensado gerando uma conta a pagar, uma entrada e uma saída no livro caixa, se descompensa-lo, todos serão cancelados, deseja continuar ?"
                Else
                    Msg = "Este recebimento foi compensado gerando uma entrada no livro caixa, se descompensa-lo, esta entrada será cancelados, deseja continuar ?"
                End If
                ' Default button 2 makes No the preselected answer. Only an explicit No aborts.
                If Not MsgBox(Msg, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    ' TelaExpliqueTwo must succeed before anything is deleted. If it returns
                    ' False, nothing changes.
                    If Not TelaExpliqueTwo() Then Exit Function
                    ' When found, the cash book entry's identifier comes back in UsarCLS.Retorno1
                    ' and is passed straight to the delete. When it is not found, the user is
                    ' warned and the reversal continues without touching the cash book.
                    If Not UsarCLS.RecebimentoProcuraFinanceiro(UsarCLS.ConexaoDados, ArmazenaControle, ArmazenaContaDeposito, UsarCLS.ConfigLoja, UsarCLS.TemWEB) Then
                        MontaMsgBox("Registro nao encontrado no livro caixa, o saldo nao sera recalculado !", 2, UsarCLS.paf_nome)
                    Else
                        If Not UsarCLS.LivroCaixaDelete(UsarCLS.ConexaoDados, UsarCLS.Retorno1, ArmazenaContaDeposito, UsarCLS.ConfigLoja, True, UsarCLS.ConfigUsuarioNome, Now, UsarCLS.arzMotivoPadrao) Then Exit Function
                    End If
                    '***************************************
                    'LOCALIZA E EXCLUI OS REGISTROS FILHOS DE CARTAO E TICKET
                    '***************************************
                    If ArmazenaCartao Or ArmazenaTicket Then
                        ' The search leaves the payable's identifiers in Retorno1 and Retorno2,
                        ' which are passed on for the deletion.
                        If Not UsarCLS.RecebimentoProcuraContasPagar(UsarCLS.ConexaoDados, ArmazenaControle, UsarCLS.ConfigLoja, UsarCLS.TemWEB) Then
                            MontaMsgBox("Registro nao encontrado no contas a pagar,  nenhuma conta foi cancelada !", 2, UsarCLS.paf_nome)
                        Else
                            ' A failed payable deletion only warns, giving the control number. The
                            ' receipt is still unsettled below, so the payable may need manual
                            ' cleanup.
                            If Not Exlui_Conta_a_Pagar(UsarCLS.Retorno1, ArmazenaContaDeposito, UsarCLS.Retorno2) Then
                                MsgBox("Erro ao descompensar registro no contas a pagar, a conta não será exluída, verifique em seu cadastro, controle nº " & UsarCLS.Retorno1 & " !",
                                       MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            End If
                        End If
                    End If
                Else
                    Exit Function
                End If

            End If
            '================================================================================================================================
            'DESCOMPENSA ESSA CONTA
            '================================================================================================================================
            If Not UsarCLS.CalendarioRealizaBaixa(UsarCLS.ConexaoDados, ArmazenaControle, UsarCLS.ConfigLoja, False, UsarCLS.ConfigUsuarioNome, Now) Then Exit Function
            If Not PreencheDiaCalendario() Then Exit Function
            If Not FiltraGrade(False) Then Exit Function

            CancelaQuitacao = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

    '===> ConditionsAdjustment
    Private Sub ConditionsAdjustment()
        ' Adds two row-level style rules to the grid and then refreshes the data so they take
        ' effect. Exceptions are discarded, leaving the grid unstyled.
        Dim Condicao As DevExpress.XtraGrid.StyleFormatCondition
        Try
            Condicao = New DevExpress.XtraGrid.StyleFormatCondition
            ' Rows whose due date is before today get a vertical red gradient; both bounds are
            ' today's date.
            Condicao = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Less, GridView1.Columns("Data Vencimento"), Now.ToShortDateString, Now.ToShortDateString)
            Condicao.Appearance.BackColor = Color.Tomato
            Condicao.Appearance.BackColor2 = Color.IndianRed
            Condicao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
            Condicao.ApplyToRow = True
            GridView1.FormatConditions.Add(Condicao)
            ' Settled rows are painted white, so they stand apart from the overdue red of open
            ' rows.
            Condicao = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Equal, GridView1.Columns("Compensado"), True, True)
            Condicao.Appearance.BackColor = Color.White
            Condicao.Appearance.BackColor2 = Color.White
            Condicao.ApplyToRow = True
            GridView1.FormatConditions.Add(Condicao)
            GridView1.RefreshData()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right-click toggles between collapsing and expanding every group. Expandir remembers which
    ''' state was applied last, so the next right-click does the opposite.
    ''' </summary>
    Private Sub GridView1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView1.MouseUp
        Try
            If e.Button = MouseButtons.Right Then
                If Expandir Then
                    GridView1.CollapseAllGroups()
                    Expandir = False
                Else
                    GridView1.ExpandAllGroups()
                    Expandir = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCalendarioGrande_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCalendarioGrande.Click
        Try
            ExpandeCalendario()
        Catch ex As Exception
        End Try
    End Sub

    '===> ExpandeCalendario
    Private Function ExpandeCalendario() As Boolean
        ' PanelExp records the current mode. Collapsing restores the width saved in PanelOrg and
        ' hides the fee column. Expanding widens the panel to the form width minus 26 and shows
        ' the fee column at grid position 4.
        Try
            If PanelExp Then
                panelDataGrid.Width = PanelOrg
                ColTaxa.Visible = False
                PbMenuCalendarioGrande.Text = "Expandir Lista"
                PanelExp = False
            Else
                panelDataGrid.Width = Me.Width - 26
                ColTaxa.Visible = True
                ColTaxa.VisibleIndex = 4
                PbMenuCalendarioGrande.Text = "Comprimir Lista"
                PanelExp = True
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimir.Click
        Try
            PrintCalendario(False)
        Catch ex As Exception
        End Try
    End Sub

    '===> PrintCalendario
    Private Sub PrintCalendario(ByVal Impresso As Boolean)
        ' Builds a printable link over GridControl1 with a title, a date range, a page-number
        ' footer and fixed margins, then shows a preview or print dialog. Both printing objects
        ' are disposed afterwards.
        Dim phf As DevExpress.XtraPrinting.PageHeaderFooter
        Dim pfa As DevExpress.XtraPrinting.PageFooterArea
        Dim gr As DevExpress.XtraPrinting.BrickGraphics
        Try
            ' An empty grid is reported and nothing is built.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim Relatorio As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            Relatorio.Component = GridControl1
            ' With the multi-store license, the title also names the current store.
            If Licenca_Multilojas Then
                TituloRelatorio = "Calendario de Recebimentos - Loja: " & UsarCLS.ConfigLojaPadraoTexto
            Else
                TituloRelatorio = "Calendario de Recebimentos"
            End If
            ' The title, search dates and Figura are set before CreateDocument, which is when the
            ' page header handler runs.
            arzDataUmRelatorio = txtDataBusca1.Text
            arzDataDoisRelatorio = txtDataBusca2.Text
            AddHandler Relatorio.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea
            pfa = New DevExpress.XtraPrinting.PageFooterArea
            pfa.Content.Add("Página [Page #] of [Pages #]")
            pfa.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            phf = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pfa)
            Figura = PictureBox1.Image
            Relatorio.PageHeaderFooter = phf
            Relatorio.Margins.Bottom = 70
            Relatorio.Margins.Top = 110
            Relatorio.Margins.Left = 10
            Relatorio.Margins.Right = 10
            ' The expanded panel shows the extra fee column, so landscape gives the wider grid
            ' room on the page.
            If PanelExp Then
                Relatorio.Landscape = True
            Else
                Relatorio.Landscape = False
            End If
            Relatorio.PrintingSystem.ShowMarginsWarning = False
            Relatorio.CreateDocument()
            ' Preview is used whenever Impresso is False or no printer has been chosen. Only
            ' Impresso True with a chosen printer opens the print dialog.
            If Impresso Then
                If ImpressoraEscolhida = "" Then
                    Relatorio.ShowPreviewDialog()
                Else
                    Relatorio.PrintDlg()
                End If
            Else
                Relatorio.ShowPreviewDialog()
            End If
            Relatorio.PrintingSystem.Dispose()
            Relatorio.Dispose()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' The cursor is restored in Finally, so it resets even after an error or the early
            ' exit for an empty grid.
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

#Region "FUNÇÕES PARA CALCULAR PLANOS DE CONTAS"
    ''' <summary>
    ''' Looks up, in two queries, the account names used for card and ticket fee payables. First it
    ''' finds the level-2 account whose DRE group is TAXAS ADMINISTRATIVAS, then the level-1 account
    ''' that account points to. It returns True only when both names are found.
    ''' </summary>
    Private Function DefiniPlanosPagamento() As Boolean

        DefiniPlanosPagamento = False

        Try
            ' Both names are cleared first, so after a failure the caller can tell from which name
            ' is empty how far the lookup got.
            ArmazenaPlano1_CP = ""
            ArmazenaPlano2_CP = ""

            Dim SQL As String

            '*******************************************************************************************************************
            '===> PLANO 2 (MODO OFF)
            '*******************************************************************************************************************
            SQL = "SELECT " & vbNewLine
            SQL = SQL & "	[Nome Conta], " & vbNewLine
            SQL = SQL & "	[Plano 1]  " & vbNewLine
            SQL = SQL & "FROM  " & vbNewLine
            SQL = SQL & "	[Plano de Contas] " & vbNewLine
            SQL = SQL & "WHERE " & vbNewLine
            SQL = SQL & "	[Grupo DRE]='TAXAS ADMINISTRATIVAS' AND "
            SQL = SQL & "	[Número Plano]=2 "

            ' CampoOptional returns the requested fields in order: Retorno1 carries "Nome Conta"
            ' and Retorno2 carries "Plano 1", the code of the parent account. If several rows
            ' match, only the returned values are used.
            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, SQL, UsarCLS.TemWEB, True, "Nome Conta", "Plano 1") Then
                MsgBox("Erro ao carregar plano de contas dos pagamentos", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            ' No matching level-2 account leaves both names empty and returns False.
            If UsarCLS.Retorno1 = "" Then
                Exit Function
            End If

            ArmazenaPlano2_CP = UsarCLS.Retorno1

            '*******************************************************************************************************************
            'PLANO 1
            '*******************************************************************************************************************

            SQL = "SELECT " & vbNewLine
            SQL = SQL & "	[Nome Conta] " & vbNewLine
            SQL = SQL & "FROM  " & vbNewLine
            SQL = SQL & "	[Plano de Contas] " & vbNewLine
            SQL = SQL & "WHERE " & vbNewLine
            ' The "Plano 1" code from the first query is the key for the parent account's name.
            SQL = SQL & "	[Código Conta]=" & crtNumero(UsarCLS.Retorno2)

            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, SQL, UsarCLS.TemWEB, True, "Nome Conta") Then
                MsgBox("Erro ao carregar plano de contas dos pagamentos", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            ' If the parent code matches no account, Plano 2 stays set while Plano 1 stays empty.
            ' QuitaRecebimento reports this case as a level-2 account with no level-1 account
            ' linked.
            If UsarCLS.Retorno1 = "" Then
                Exit Function
            End If

            ArmazenaPlano1_CP = UsarCLS.Retorno1
            DefiniPlanosPagamento = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
#End Region

End Class
