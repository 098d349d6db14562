' Drives a receipts calendar screen: on load it fills a month calendar with daily sums of net
' received values for the configured store. A date range and a search type build a
' stored-procedure call that fills the grid. A timer polls the calendar's selected day and, when
' it changes, sets both dates to that day and reloads the grid. Editing a row first copies its
' cells into the Armazena fields, opens the change screen with them, then reloads calendar and
' grid. Grid loads lock the filter controls and unlock them in a Finally block, and the
' ClickMarcado flag decides whether the mark button marks or clears rows.
#Region "Imports"

Imports ClassesSelleRioNet.Misc

Imports MisterNetECF.FuncoesECF
Imports MisterNetECF.PrinterConst
Imports MisterNetECF.MsgBoxUtil
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting

#End Region

Partial Public Class FRM_Calendario_Recebimento
    Inherits System.Windows.Forms.Form

#Region "Variaveis"

#End Region

    ''' <summary>
    ''' Any failure is swallowed here; PageLoad reports and logs its own errors before returning.
    ''' </summary>
    Private Sub FrmCalendarioRecebimentos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PageLoad()
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the calendar loaded; if PreencheDiaCalendario fails,
    ''' ConditionsAdjustment and the width capture are skipped.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"
        Try
            Me.Cursor = Cursors.WaitCursor
            cBoxPesquisa.SelectedIndex = 0
            cbTodos.SelectedIndex = 0
            ' The round trip through ToShortDateString drops the time part, so both range editors
            ' start at today's midnight.
            txtDataBusca1.DateTime = CDate(Now.ToShortDateString)
            txtDataBusca2.DateTime = CDate(Now.ToShortDateString)
            ' Lets the form repaint with the wait cursor and defaults before the calendar query
            ' runs.
            Application.DoEvents()
            If Not PreencheDiaCalendario() Then Exit Function
            ConditionsAdjustment()
            Expandir = True
            ' Keeps the grid panel's starting width in PanelOrg.
            PanelOrg = panelDataGrid.Width
            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            ' FIM
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' A change in cbTodos alters both the calendar totals and the trailing flags of the grid
    ''' command, so both are reloaded; the grid reload is silent about empty results.
    ''' </summary>
    Private Sub cbTodos_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTodos.SelectionChangeCommitted
        Try
            PreencheDiaCalendario()
            FiltraGrade(False)
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
    ''' <summary>
    ''' Shared by load, cbTodos changes and post-edit refresh; returns False if CarregaDados fails,
    ''' and callers then stop their own sequence.
    ''' </summary>
    Private Function PreencheDiaCalendario() As Boolean
        PreencheDiaCalendario = False
        UsarCLS.RotinaErro = "PreencheDiaCalendario"
        Try
            ' The query sums net value per day of the due date; the extra filter leaves out
            ' cash-withdrawal rows and keeps only the configured store. The column name
            ' "Compensado" and the cbTodos text are passed along with it.
            If Not ControleCalendario1.CarregaDados(UsarCLS.ConexaoDados, "SELECT Day([Data Vencimento]) 'Data Vencimento', SUM([Valor Líquido]) AS Valor FROM Recebimentos ", " AND [Tipo Pagamento] <> 'SANGRIA DINHEIRO' AND [Loja] = " + UsarCLS.ConfigLoja, "Data Vencimento", UsarCLS.TemWEB, "Compensado", cbTodos.Text, True, True, UsarCLS.ConfigUserWEB, UsarCLS.ConfigSenhaWEB, UsarCLS.ConfigLojaWEB) Then Exit Function
            ControleCalendario1.PreencheMes()
            PreencheDiaCalendario = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            ' The form closes only when the confirmation returns 6; any other answer leaves it
            ' open.
            If MontaMsgBox("Encerrar esta tela?", 4, UsarCLS.paf_nome) <> 6 Then Exit Sub
            Me.Close()
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
    Private Sub cBoxPesquisa_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectionChangeCommitted
        Try
            txtDataBusca1.Focus()
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
    ''' <summary>
    ''' Paired with DesbloqueiaTudo: this sets the wait cursor, and only DesbloqueiaTudo's Finally
    ''' puts the default cursor back.
    ''' </summary>
    Private Sub BloqueiaTudo()
        Try
            Me.Cursor = Cursors.WaitCursor
            btFiltrar.Enabled = False
            txtDataBusca1.Properties.Enabled = False
            txtDataBusca2.Properties.Enabled = False
            cBoxPesquisa.Enabled = False
            ControleCalendario1.Enabled = False
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
    Private Sub DesbloqueiaTudo()
        Try
            btFiltrar.Enabled = True
            txtDataBusca1.Properties.Enabled = True
            txtDataBusca2.Properties.Enabled = True
            cBoxPesquisa.Enabled = True
            ControleCalendario1.Enabled = True
        Catch ex As Exception
            ' FIM
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade(True)
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
    ''' <summary>
    ''' Enter in the end-date box runs the same filter as the button, with messages on.
    ''' </summary>
    Private Sub txtDataBusca2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataBusca2.KeyDown
        Try
            If e.KeyCode <> Keys.Enter Then Exit Sub
            FiltraGrade(True)
            e.Handled = False
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
    ''' <summary>
    ''' ExibirMsg only controls the "no records" notice; the invalid-period message always shows.
    ''' Because DesbloqueiaTudo runs in Finally, every Exit Function inside the Try still re-enables
    ''' the controls.
    ''' </summary>
    Private Function FiltraGrade(ByVal ExibirMsg As Boolean) As Boolean
        UsarCLS.RotinaErro = "FiltraGrade"
        Dim Data1 As String
        Dim Data2 As String
        Dim Add As String
        Dim Comm As String

        Try
            BloqueiaTudo()
            ' CDate on text that is not a date throws, which lands in the Catch and is reported
            ' and logged.
            If CDate(txtDataBusca1.Text) > CDate(txtDataBusca2.Text) Then
                MontaMsgBox("Periodo invalido: data inicial maior que data final !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtDataBusca1, False)
                Exit Function
            Else
                ' Two formatted booleans are appended after the procedure's own arguments: index 0
                ' sends false then true, any other index sends false twice.
                If cbTodos.SelectedIndex = 0 Then
                    Add = "," & Formata_Booelano_Dados(False) & "," & Formata_Booelano_Dados(True)
                Else
                    Add = "," & Formata_Booelano_Dados(False) & "," & Formata_Booelano_Dados(False)
                End If
                Data1 = txtDataBusca1.Text
                Data2 = txtDataBusca2.Text
                Select Case cBoxPesquisa.SelectedIndex
                    Case 0, 1
                        ' Indexes 0 and 1 build the same call; the chosen item's text is passed as
                        ' an argument, so the procedure itself tells the two search types apart.
                        Comm = "Execute Calendario_Recebimento_Filtra_Grade " + Formata_Data_Dados_ST(Data1) + "," + Formata_Data_Dados_ST(Data2) + "," + Formata_Texto_Dados(cBoxPesquisa.Text) + "," + Formata_Numerico_Dados(UsarCLS.ConfigLoja)
                End Select
            End If

            ' Writes the exact command text to a text file before it is run.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comm + Add)

            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, Comm + Add, UsarCLS.TemWEB) Then
                MontaMsgBox("Erro ao carregar os dados !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            ' After each load the mark toggle is reset, so the next click on the mark button marks
            ' rows instead of clearing them.
            ClickMarcado = True
            PbMenuMarcaDesmarca.Text = "Marcar Todos"

            ' Set before the row-count check, so a load that returns zero rows still counts as
            ' success for callers such as UpdateDadosRecebimento.
            FiltraGrade = True

            If GridView1.RowCount = 0 Then
                If ExibirMsg Then MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtDataBusca1, False)
                Exit Function
            Else
                GridControl1.Focus()
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            ' FIM
        Finally
            DesbloqueiaTudo()
        End Try
    End Function
    ''' <summary>
    ''' The timer is stopped while it works, so DoEvents and the grid load cannot let another tick
    ''' run the same reload halfway through. It is started again on both the normal and the error
    ''' path.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False
            Dim Data As String = ControleCalendario1.ExibeDataSelecionado
            If Data <> "" Then
                ' Reacts only when the selected day differs from txtDia; repeated ticks with the
                ' same selection do nothing. Example: selecting the 12th once reloads the grid
                ' once, and later ticks compare equal and skip.
                If CDate(Data).ToShortDateString <> txtDia.Text Then
                    txtDia.Text = CDate(Data).ToShortDateString
                    ' Switches the search to index 1 and narrows both dates to the single selected
                    ' day before filtering.
                    cBoxPesquisa.SelectedIndex = 1
                    Application.DoEvents()
                    txtDataBusca1.DateTime = CDate(txtDia.Text)
                    txtDataBusca2.DateTime = CDate(txtDia.Text)
                    FiltraGrade(True)
                End If
            End If
            Timer1.Enabled = True
        Catch ex As Exception
            Timer1.Enabled = True
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            ' FIM
        End Try
    End Sub

#Region "UPDATE DADOS"
    Private Sub PbMenuEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuEditar.Click
        Try
            UpdateDadosRecebimento()
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
    ''' <summary>
    ''' Enter on a grid row opens the same edit flow as the Editar menu item.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode <> Keys.Enter Then Exit Sub
            UpdateDadosRecebimento()
            e.Handled = False
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
    ''' <summary>
    ''' Order matters: the row is captured first, compensated rows are refused, the change screen
    ''' receives the captured values, and only a confirmed change triggers the calendar and grid
    ''' reload.
    ''' </summary>
    Private Function UpdateDadosRecebimento() As Boolean
        UpdateDadosRecebimento = False
        UsarCLS.RotinaErro = "UpdateDadosRecebimento"
        Try
            If Not ArmazenaValorLinha() Then Exit Function
            If ArmazenaCompensado Then MontaMsgBox("Este registro ja foi compensado, nao e possivel alterar seus dados !", 2, UsarCLS.paf_nome) : Exit Function
            If Not TelaAlteracaoCalendarioRecebimento(ArmazenaDtVencimento, ArmazenaTaxa, ArmazenaContaDeposito, ArmazenaControle, ArmazenaDtCaixa, ArmazenaCaixa, ArmazenaFechamento, ArmazenaPagamento, ArmazenaValorTotal, ArmazenaValorLiquido, ArmazenaCartao, ArmazenaTicket) Then Exit Function
            If Not PreencheDiaCalendario() Then Exit Function
            If Not FiltraGrade(False) Then Exit Function

            UpdateDadosRecebimento = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            ' FIM
        End Try
    End Function
#End Region

#Region "ARMAZENA DADOS"
    ''' <summary>
    ''' Empties the captured-row fields so a failed capture does not leave the previous row's values
    ''' behind.
    ''' </summary>
    Private Sub ClearValorLinha()
        Try
            ArmazenaDtVencimento = ""
            ArmazenaDtVencimentoMultiplo = Nothing
            ArmazenaTaxa = ""
            ArmazenaContaDeposito = ""
            ArmazenaControle = ""
            ArmazenaDtCaixa = ""
            ArmazenaCaixa = ""
            ArmazenaFechamento = ""
            ArmazenaPagamento = ""
            ArmazenaValorTotal = ""
            ArmazenaValorLiquido = ""
            ArmazenaCartao = Nothing
            ArmazenaTicket = Nothing
            ArmazenaDtHoraAbertura = ""
            ArmazenaPlano1 = ""
            ArmazenaPlano2 = ""
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
    ''' <summary>
    ''' With Multiplo the caller's Linha is used as the row handle; otherwise the focused row is
    ''' used. A negative handle, such as no focused data row, returns False with the fields already
    ''' cleared.
    ''' </summary>
    Private Function ArmazenaValorLinha(Optional ByVal Multiplo As Boolean = False, Optional ByVal Linha As Integer = 0) As Boolean
        ArmazenaValorLinha = False
        UsarCLS.RotinaErro = "ArmazenaValorLinha"
        Dim RowFocus As Integer
        Try
            ClearValorLinha()
            If GridView1.RowCount = 0 Then Exit Function
            If Multiplo Then RowFocus = Linha Else RowFocus = GridView1.FocusedRowHandle
            If RowFocus < 0 Then Exit Function

            ' Compensado, Cartão and Ticket keep the raw cell value, while the other columns keep
            ' the grid's formatted display text.
            ArmazenaCompensado = GridView1.GetRowCellValue(RowFocus, "Compensado")
            ArmazenaDtVencimento = GridView1.GetRowCellDisplayText(RowFocus, "Data Vencimento")
            ArmazenaTaxa = GridView1.GetRowCellDisplayText(RowFocus, "Taxa")
            ArmazenaValorTaxa = GridView1.GetRowCellDisplayText(RowFocus, "Valor Taxa")
            ArmazenaContaDeposito = GridView1.GetRowCellDisplayText(RowFocus, "Conta Depósito")
            ArmazenaNomeContaDeposito = GridView1.GetRowCellDisplayText(RowFocus, "Nome Conta")
            ArmazenaControle = GridView1.GetRowCellDisplayText(RowFocus, "N Controle")
            ArmazenaDtCaixa = GridView1.GetRowCellDisplayText(RowFocus, "Data Caixa")
            ArmazenaCaixa = GridView1.GetRowCellDisplayText(RowFocus, "Nº Caixa")
            ArmazenaFechamento = GridView1.GetRowCellDisplayText(RowFocus, "Nº Fechamento")
            ArmazenaPagamento = GridView1.GetRowCellDisplayText(RowFocus, "Tipo Pagamento")
            ArmazenaValorTotal = GridView1.GetRowCellDisplayText(RowFocus, "Valor Total")
            ArmazenaValorLiquido = GridView1.GetRowCellDisplayText(RowFocus, "Valor Líquido")
            ArmazenaCartao = GridView1.GetRowCellValue(RowFocus, "Cartão")
            ArmazenaTicket = GridView1.GetRowCellValue(RowFocus, "Ticket")
            ' These three columns can hold DBNull, which is turned into an empty string before
            ' assignment.
            If IsDBNull(GridView1.GetRowCellValue(RowFocus, "Data/Hora Abertura")) Then
                ArmazenaDtHoraAbertura = ""
            Else
                ArmazenaDtHoraAbertura = GridView1.GetRowCellValue(RowFocus, "Data/Hora Abertura")
            End If
            If IsDBNull(GridView1.GetRowCellValue(RowFocus, "Plano Contas 1")) Then
                ArmazenaPlano1 = ""
            Else
                ArmazenaPlano1 = GridView1.GetRowCellValue(RowFocus, "Plano Contas 1")
            End If
            If IsDBNull(GridView1.GetRowCellValue(RowFocus, "Plano Contas 2")) Then
                ArmazenaPlano2 = ""
            Else
                ArmazenaPlano2 = GridView1.GetRowCellValue(RowFocus, "Plano Contas 2")
            End If

            ' All fields are filled by this point, but for these payment types the function shows
            ' a message and returns False, so no edit continues.
            If ArmazenaPagamento = "DINHEIRO" Or ArmazenaPagamento = "SANGRIA DINHEIRO" Or ArmazenaPagamento = "ASSINADA" Or ArmazenaPagamento = "CORTESIA" Or ArmazenaPagamento = "CONTRA VALE" Then MontaMsgBox("Este recebimento nao pode ser modificado !", 2, UsarCLS.paf_nome) : Exit Function

            ArmazenaValorLinha = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            ' FIM
        End Try
    End Function
#End Region

#Region "MARCA FILTRO ESPECIAL"
    Private Sub PbMenuMarcaDesmarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMarcaDesmarca.Click
        Try
            ClickFieldMarca()
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
    ''' <summary>
    ''' Each data row index from 0 to DataRowCount-1 is used as the row handle. When ClickMarcado is
    ''' True only rows whose Pagamento is False get marked; when it is False every row is cleared.
    ''' Example: Pagamento False, True, False marks rows 0 and 2, and the next click clears all
    ''' three.
    ''' </summary>
    Private Sub ClickFieldMarca()
        Try

            ' Pergunta se o click do header é para ser marcado ou desmacado
            Dim I As Integer
            For I = 0 To GridView1.DataRowCount - 1
                If ClickMarcado = False Then
                    GridView1.SetRowCellValue(I, "Marcar", ClickMarcado)
                ElseIf GridView1.GetRowCellValue(I, "Pagamento") = False Then
                    GridView1.SetRowCellValue(I, "Marcar", ClickMarcado)
                End If
            Next

            ' Flips the flag and button text so the following click does the opposite action.
            If ClickMarcado Then
                PbMenuMarcaDesmarca.Text = "Desmarca Todas"
                ClickMarcado = False
            Else
                PbMenuMarcaDesmarca.Text = "Marca Todas"
                ClickMarcado = True
            End If

            ' Commits the pending editor value and the current row so the Marcar changes reach the
            ' grid's data source.
            GridView1.PostEditor()
            GridView1.UpdateCurrentRow()
        Catch ex As Exception
            ' Fim
        End Try

    End Sub
#End Region

#Region " LIBERA OU BLOQUEIA RECEBIMENTO "
    ''' <summary>
    ''' Double-clicking a row and the Compensar menu item run the same QuitaRecebimento call with
    ''' the same arguments.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            QuitaRecebimento(False, 0, False)
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
    Private Sub PbMenuCompensar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCompensar.Click
        Try
            QuitaRecebimento(False, 0, False)
        Catch ex As Exception
            ' FIM
        End Try
    End Sub
#End Region

End Class
