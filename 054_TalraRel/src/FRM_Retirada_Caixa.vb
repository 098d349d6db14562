' Lets the operator enter an amount for each of two payment types (DINHEIRO and CHEQUE) in a
' two-row grid, check each amount against a balance from the database, and post the amounts
' through CaixaRealizaSangria. The constructor sets the layout for touch or keyboard mode. Load
' then builds the in-memory table, binds it to GridControl1 and starts Timer2, which keeps copying
' the on-screen keypad value into lblRetornoTouch. In touch mode the operator picks a row, which
' fills txtPagamento, and the OK button writes the keypad value into that row. In keyboard mode
' the Valor cell is edited directly. FinalizaRetirada pauses Timer2 while it runs and restarts it
' unless the form has closed.
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraBars

Public Class FRM_Retirada_Caixa

    ''' <summary>
    ''' Stays True until the first Paint, so LimpaeFoco runs only once for the life of the form.
    ''' </summary>
    Private arzLoad As Boolean = True

    ''' <summary>
    ''' dtPGTO becomes dsPGTO.Tables(0). The row loops take their count from this table but read
    ''' values through GridView2 by the same index, so they rely on the view showing the rows in
    ''' table order.
    ''' </summary>
    Private dsPGTO As DataSet
    Private dtPGTO As DataTable

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        ' Runs after InitializeComponent because FrmLayout sets properties on designer controls,
        ' which exist only after that call.
        Call FrmLayout()
    End Sub

    Private Sub FRM_Retirada_Caixa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'PEGA SKIN E COR DO MISTER
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

            ' Any False from FrmLoad closes the form before it is shown. Exceptions in this
            ' handler are swallowed.
            If Not FrmLoad() Then
                Me.Close()
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The order matters: the binding is cleared, the keypad is configured, the table is built and
    ''' bound, and only then does Timer2 start. Timer2 reads ControleTeclado1, so it must not run
    ''' before the keypad is set up.
    ''' </summary>
    Private Function FrmLoad() As Boolean

        Dim arzretorno As Boolean = False

        Try

            Call FrmErase()

            Call ControleTeclado1.ExibeDigitais(False)

            If Not ControleTeclado1.Configura_Teclado("Valor On Line", False) Then
                Return False
            End If

            If Not PreparaDataSet() Then
                Return False
            End If

            ' Must follow PreparaDataSet, because dsPGTO is Nothing until that call creates it.
            Me.GridControl1.DataSource = Me.dsPGTO.Tables(0)

            Timer2.Enabled = True

            arzretorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return arzretorno

    End Function

    ''' <summary>
    ''' In touch mode the Valor column is read-only, so values come only from the keypad through
    ''' CarregaValor. The grid also moves down from y 8 to 64 and shrinks from 474 to 418 pixels
    ''' high, leaving room for txtPagamento above it. Both branches return True; False comes only
    ''' from an exception.
    ''' </summary>
    Private Function FrmLayout() As Boolean

        Dim arzRetorno As Boolean = False

        Try

            If ComCLS.UsandoTouch Then

                Me.txtPagamento.Visible = True

                Col_Valor.OptionsColumn.AllowEdit = False
                Col_Valor.OptionsColumn.AllowFocus = False
                Col_Valor.OptionsColumn.ReadOnly = True

                Me.GridControl1.Size = New System.Drawing.Size(496, 418)
                Me.GridControl1.Location = New System.Drawing.Point(8, 64)

                arzRetorno = True

            Else

                Me.txtPagamento.Visible = False

                Col_Valor.OptionsColumn.AllowEdit = True
                Col_Valor.OptionsColumn.AllowFocus = True
                Col_Valor.OptionsColumn.ReadOnly = False

                Me.GridControl1.Size = New System.Drawing.Size(496, 474)
                Me.GridControl1.Location = New System.Drawing.Point(8, 8)

                arzRetorno = True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return arzRetorno

    End Function

    Private Sub FRM_Faturamento_Pagamento_Parcelas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' Escape goes through FrmClose with its default argument, so the user is asked before
            ' the form closes.
            If e.KeyCode = Keys.Escape Then

                Call FrmClose()

                e.Handled = False
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' With ComMsg False the form closes without asking. Otherwise it closes only on Yes, and
    ''' vbDefaultButton2 makes No the preselected answer.
    ''' </summary>
    Private Sub FrmClose(Optional ByVal ComMsg As Boolean = True)

        Try

            If Not ComMsg Then

            ElseIf MsgBox("Encerrar essa tela ?", vbQuestion + vbYesNo + vbDefaultButton2, Config.paf_nome) <> vbYes Then
                Exit Sub
            End If

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmErase()

        Try

            txtPagamento.Text = FuncoesDados.Nullo

            Me.GridControl1.DataSource = Nothing

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Creates a new DataSet and table on every call, with a string "Tipo Pagamento" column, a
    ''' decimal "Valor" column and one row for each payment type. The "0,00" string is converted by
    ''' the DataRow when it is stored in the decimal column.
    ''' </summary>
    Private Function PreparaDataSet() As Boolean

        PreparaDataSet = False

        Try

            dsPGTO = New DataSet
            dtPGTO = New DataTable

            Call ColunaDsADD("Tipo Pagamento", 2)
            Call ColunaDsADD("Valor", 1)

            'ADICIONA TABELA EM DATASET
            dsPGTO.Tables.Add(dtPGTO)

            Call LinhaDsADD("DINHEIRO", "0,00")
            Call LinhaDsADD("CHEQUE", "0,00")

            PreparaDataSet = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Tipo 1 gives a Decimal column, 2 a String column and 3 a Boolean column. Any other value
    ''' leaves the DataColumn at its default type, String.
    ''' </summary>
    Private Function ColunaDsADD(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean

        ColunaDsADD = False

        Try

            'DEFINE COLUNAS PARA RECEBER DADOS
            Dim NovoColuna As DataColumn = New DataColumn
            NovoColuna.ColumnName = Coluna

            Select Case Tipo
                Case 1
                    NovoColuna.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    NovoColuna.DataType = System.Type.GetType("System.String")
                Case 3
                    NovoColuna.DataType = System.Type.GetType("system.Boolean")
            End Select

            'ADICIONA COLUNAS EM tabela
            dtPGTO.Columns.Add(NovoColuna)

            ColunaDsADD = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function LinhaDsADD(ByVal NomePgto As String, ByVal Valor As String) As Boolean

        LinhaDsADD = False

        Try

            ' The column names must match the ones given to ColunaDsADD. An unknown name throws,
            ' the message is shown and the function returns False.
            Dim LinhaNova As DataRow = dsPGTO.Tables(0).NewRow
            LinhaNova("Tipo Pagamento") = NomePgto
            LinhaNova("Valor") = Valor
            dsPGTO.Tables(0).Rows.Add(LinhaNova)

            LinhaDsADD = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click

        Try

            ' Only in touch mode: a click copies the focused row's payment type into txtPagamento,
            ' which CarregaValor uses to find the row to fill.
            If ComCLS.UsandoTouch Then
                Call FrmSelect()
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Moves focus one row down, taking the first selected row as the current one. With 2 rows, a
    ''' selection at 0 gives 0+1 = 1, not 2, so focus goes to row 1. A selection at 1 gives 2 =
    ''' RowCount, so the function returns False without moving.
    ''' </summary>
    Private Function FrmProximo() As Boolean

        FrmProximo = False

        Try

            If GridView2.RowCount = 0 Then
                Return False
            End If

            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then
                Return False
            End If

            GridView2.FocusedRowHandle = GridView2.GetSelectedRows()(0) + 1
            If FrmSelect() Then
                Return True
            End If

            Return False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Mirror of FrmProximo. It moves focus one row up, and returns False on an empty grid or when
    ''' row 0 is already selected.
    ''' </summary>
    Private Function FrmAnterior() As Boolean

        FrmAnterior = False

        Try

            If GridView2.RowCount = 0 Then
                Return False
            End If

            If GridView2.GetSelectedRows()(0) = 0 Then
                Return False
            End If

            GridView2.FocusedRowHandle = GridView2.GetSelectedRows()(0) - 1

            If FrmSelect() Then
                Return True
            End If

            Return False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function FrmSelect() As Boolean

        FrmSelect = False

        Try

            ' A negative handle means no ordinary data row has focus, so txtPagamento is left
            ' unchanged.
            If Me.GridView2.FocusedRowHandle < 0 Then
                Return False
            End If

            Dim LinhaSel As String = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Tipo Pagamento")
            If Trim(LinhaSel) = "" Then
                Return False
            End If

            txtPagamento.Text = LinhaSel

            FrmSelect = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btnOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk_Touch.Click

        Try

            Call CarregaValor(txtPagamento.Text)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Touch mode requires a chosen payment type and matches it against each row's display text.
    ''' Example: txtPagamento "CHEQUE" and label "50,00" skips row 0 (DINHEIRO), sets row 1's Valor
    ''' to CDbl2("50,00") and stops at the first match. In keyboard mode the label value goes into
    ''' the focused row whatever its type.
    ''' </summary>
    Private Function CarregaValor(ByVal arzPagamento As String) As Boolean

        CarregaValor = False

        Try

            If ComCLS.UsandoTouch AndAlso arzPagamento = "" Then
                MsgBox("Escolha uma forma de pagamento e depois digite o valor !", vbExclamation, Config.paf_nome)
                Exit Function
            End If

            If Not ComCLS.UsandoTouch Then

                GridView2.SetRowCellValue(GridView2.FocusedRowHandle, "Valor", CDbl2(lblRetornoTouch.Caption))

            Else

                Dim cont As Integer

                For cont = 0 To GridView2.RowCount - 1

                    If GridView2.GetRowCellDisplayText(cont, "Tipo Pagamento") = arzPagamento Then

                        ' An empty keypad value leaves the row's amount unchanged, though the row
                        ' is still counted as matched.
                        If lblRetornoTouch.Caption = "" Then

                        Else
                            GridView2.SetRowCellValue(cont, "Valor", CDbl2(lblRetornoTouch.Caption))

                        End If

                        Exit For

                    End If

                Next

            End If

            ' Commits the cell change and refreshes the grid totals. txtPagamento is then cleared,
            ' so the next entry needs a new row choice.
            GridView2.UpdateCurrentRow()
            GridView2.UpdateSummary()

            ControleTeclado1.Tag = 2
            txtPagamento.Text = Nullo

            CarregaValor = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The timer is switched off while the keypad value is read. Finally switches it back on, so
    ''' polling continues even if ExibeValor throws.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Try
            Timer2.Enabled = False

            lblRetornoTouch.Caption = ControleTeclado1.ExibeValor

        Catch ex As Exception
        Finally
            Timer2.Enabled = True
        End Try

    End Sub

    Private Sub btnFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFim_Touch.Click

        Try

            Call FrmClose()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnContinua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinua.Click

        Try
            Call FinalizaRetirada()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both the value-change and Leave events of the lookup editor post the edit at once and, in
    ''' touch mode, refresh txtPagamento.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.EditValueChanged

        Try

            Call UpdateLinha(True)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub RepositoryItemLookUpEdit1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.Leave

        Try
            Call UpdateLinha(True)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' PostEditor pushes the value still held by the open cell editor into the row before
    ''' UpdateCurrentRow commits it. Without it, the last typed value could be missing when rows are
    ''' read. Completo False commits without touching txtPagamento.
    ''' </summary>
    Private Sub UpdateLinha(ByVal Completo As Boolean)

        Try

            Me.GridView2.PostEditor()
            Me.GridView2.UpdateCurrentRow()

            If Completo AndAlso ComCLS.UsandoTouch Then
                txtPagamento.Text = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Tipo Pagamento")
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Works in two passes. The first checks every non-zero row against its balance before anything
    ''' is posted, so one short balance stops the whole operation. The second posts each non-zero
    ''' row and sets it back to 0 right away. If a later row fails, the rows already posted read
    ''' zero, and a retry does not post them again.
    ''' </summary>
    Private Function FinalizaRetirada() As Boolean

        FinalizaRetirada = False

        Dim arzConfirma As Boolean = False
        Dim arzFechado As Boolean = False

        Dim Cont As Integer = 0

        Dim ValorDigitado As Decimal
        Dim SaldoCaixa As Decimal

        Try

            ' Stopped so lblRetornoTouch cannot change while the amounts are checked and posted.
            ' Finally restarts it only if the form stays open.
            Me.Timer2.Enabled = False

            Cont = 0

            If Not FrmValida() Then
                Return False
            End If

            ControleTeclado1.Focus()
            ' Setting arzConfirma before the UI lock makes Finally undo the lock on every exit
            ' path, including early returns and exceptions.
            arzConfirma = True
            btnMenuOperacoes.Visibility = BarItemVisibility.Never
            btnMenuOperacoes.Enabled = False
            btnFim.Visibility = BarItemVisibility.Never
            btnFim.Enabled = False
            FuncoesDados.BloqueiaMenu(btnMenuContinua)
            Me.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            FuncoesDados.FrmEvento()
            FuncoesDados.Sleep(100)

            For Cont = 0 To dsPGTO.Tables(0).Rows.Count - 1

                FuncoesDados.FrmEvento()
                FuncoesDados.Sleep(100)

                ' The amount is parsed from the grid's display text by Convert.ToDecimal under the
                ' current culture.
                ValorDigitado = Convert.ToDecimal(Me.GridView2.GetRowCellDisplayText(Cont, "Valor"))

                If ValorDigitado <> 0 Then

                    'PEGA SALDO EM CADA FORMA DE PAGAMENTO
                    If Not FuncoesDados.ComCLS.ProcuraCampoBD1("Saldo Caixa", Config.ConexaoDadosLocal, _
                                                               "Execute Retirada_Verifica_Saldo " & _
                                                               FuncoesDados.crtTexto(Me.GridView2.GetRowCellDisplayText(Cont, "Tipo Pagamento")) & "," & _
                                                               FuncoesDados.crtNumero(Config.CaixaNumero), False, True) Then
                        Return False
                    End If

                    SaldoCaixa = 0

                    ' A blank result counts as a zero balance, so any non-zero amount for that
                    ' type fails the next check. Example: a balance of "100,00" against an amount
                    ' of 150 gives 100 < 150, so the message is shown and nothing is posted.
                    If Not String.IsNullOrWhiteSpace(FuncoesDados.ComCLS.Retorno1) Then
                        SaldoCaixa = Convert.ToDecimal(FuncoesDados.ComCLS.Retorno1)
                    End If

                    If SaldoCaixa < ValorDigitado Then
                        MsgBox("Valor em (" & LCase(Me.GridView2.GetRowCellDisplayText(Cont, "Tipo Pagamento")) & ") não disponível no caixa !", _
                               vbExclamation, Config.paf_nome)
                        Exit Function
                    End If

                End If

            Next

            ' Both TelaExpliqueTwo and the Yes/No question must pass before GavetaDinheito and any
            ' posting run.
            If Not FuncoesDados.TelaExpliqueTwo() Then
                Return False
            End If

            FuncoesDados.FrmEvento()
            FuncoesDados.Sleep(100)

            If MsgBox("Confirma os valores de retirada ?", vbQuestion + vbYesNo, Config.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            FuncoesDados.GavetaDinheito(False)

            arzConfirma = True
            ' The same lock is set again before posting, so the controls stay disabled throughout
            ' the posting loop.
            btnMenuOperacoes.Visibility = BarItemVisibility.Never
            btnMenuOperacoes.Enabled = False
            btnFim.Visibility = BarItemVisibility.Never
            btnFim.Enabled = False
            FuncoesDados.BloqueiaMenu(btnMenuContinua)
            Me.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            FuncoesDados.FrmEvento()
            FuncoesDados.Sleep(100)

            For Cont = 0 To dsPGTO.Tables(0).Rows.Count - 1

                ValorDigitado = Convert.ToDecimal(Me.GridView2.GetRowCellDisplayText(Cont, "Valor"))

                If ValorDigitado <> 0 Then

                    If Not FuncoesDados.CaixaRealizaSangria(Config.ConexaoDadosLocal, Config.ConexaoDados, _
                                                            CStr(ValorDigitado), FuncoesDados.ComCLS.FrmVenda, _
                                                            False, Me.GridView2.GetRowCellDisplayText(Cont, "Tipo Pagamento"), _
                                                            False, "") Then
                        Return False
                    End If

                    ' Zeroing right after a successful post keeps a failed later row from causing
                    ' this one to be posted twice on retry.
                    Me.GridView2.SetRowCellValue(Cont, "Valor", 0)

                    FuncoesDados.Sleep(100)

                End If

            Next

            MsgBox("Operação realizada !", vbInformation, Config.paf_nome)

            ' Marks the form as closed so Finally does not restart Timer2. FrmClose(False) closes
            ' the form without a second question.
            arzFechado = True
            Call FrmClose(False)

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally

            If arzConfirma Then

                Me.Enabled = True
                btnMenuOperacoes.Visibility = BarItemVisibility.Always
                btnMenuOperacoes.Enabled = True
                btnFim.Visibility = BarItemVisibility.Always
                btnFim.Enabled = True
                ' Restores the controls hidden above and re-enables btnMenuContinua with the F2
                ' shortcut.
                FuncoesDados.DesbloqueiaMenu(btnMenuContinua, Shortcut.F2)
                Cursor.Current = Cursors.Default
                FuncoesDados.FrmEvento()
                GridControl1.Focus()

            End If

            If Not arzFechado Then
                Me.Timer2.Enabled = True
            End If

        End Try

    End Function

    ''' <summary>
    ''' Returns True at the first row whose displayed Valor is non-zero after CDbl2. If every row is
    ''' zero, or the table is empty, it shows a message and returns False.
    ''' </summary>
    Private Function FrmValida() As Boolean

        Dim arzValorEncontrado As Boolean

        FrmValida = False

        Try

            Dim Cont As Integer

            For Cont = 0 To Me.dsPGTO.Tables(0).Rows.Count - 1

                If CDbl2(Me.GridView2.GetRowCellDisplayText(Cont, "Valor")) <> 0 Then
                    arzValorEncontrado = True
                    Exit For
                End If

            Next

            If arzValorEncontrado Then
                Return True
            End If

            MsgBox("Nenhum valor preenchido na grade !", vbExclamation, Config.paf_nome)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub FRM_Retirada_Caixa_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try

            ' The first Paint hands GridControl1 to LimpaeFoco, and arzLoad then stops any later
            ' Paint from doing it again.
            If arzLoad Then

                Call FuncoesDados.LimpaeFoco(GridControl1, False)

                arzLoad = False

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Opens the calculator form modally and reads FuncoesDados.TotalCalculadora after it is
    ''' disposed. A blank total leaves the row unchanged. Otherwise the total goes into the focused
    ''' row's Valor and is committed without changing txtPagamento.
    ''' </summary>
    Private Function TelaCalcula() As Boolean

        TelaCalcula = False

        Try

            If Me.GridView2.DataRowCount = 0 Then
                Return False
            End If

            If GridView2.FocusedRowHandle < 0 Then
                Return False
            End If

            Dim frmCalc As New Frm_Calculadora
            frmCalc.ShowDialog()
            frmCalc.Dispose()

            If Trim(FuncoesDados.TotalCalculadora) = "" Then
                Return False
            End If

            GridView2.SetRowCellValue(GridView2.FocusedRowHandle, "Valor", FuncoesDados.CDbl2(FuncoesDados.TotalCalculadora))

            UpdateLinha(False)

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown

        Try

            ' The numeric keypad plus key opens the calculator, and the key is marked handled so
            ' the grid does not process it.
            If e.KeyCode = Keys.Add Then

                e.Handled = True

                Call TelaCalcula()

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enter only starts finalization when the last row has focus. The pending edit is posted
    ''' first, so FinalizaRetirada sees the value just typed.
    ''' </summary>
    Private Sub UltimaLinha()

        Try

            If GridView2.FocusedRowHandle = GridView2.RowCount - 1 Then
                Call UpdateLinha(False)
                Call FinalizaRetirada()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub RepositoryItemCalcEdit2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemCalcEdit2.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                e.Handled = False
                UltimaLinha()

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Retirada_Caixa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Try
            ' Stops Timer2 so its tick no longer runs once the form starts closing.
            Timer2.Enabled = False
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            Call FrmClose()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The menu item and btnContinua both start the same finalization; btnFim and btnFim_Touch both
    ''' ask before closing.
    ''' </summary>
    Private Sub btnMenuContinua_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinua.ItemClick
        Try

            Call FinalizaRetirada()

        Catch ex As Exception

        End Try
    End Sub


End Class
