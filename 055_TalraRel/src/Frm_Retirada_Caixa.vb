''' <summary>
''' Runs a cash withdrawal screen where the user enters an amount per payment type and the amounts
''' are posted as withdrawals. PreparaDataSet builds a two-column table (payment type, decimal
''' amount) and FrmLoad binds it to the grid. The table holds fixed DINHEIRO and CHEQUE rows plus
''' each distinct card or ticket type read from the local cash table. Amounts come from direct grid
''' editing, or in touch mode from picking a row into txtPagamento and pressing OK, which copies the
''' keypad text that Timer2 keeps mirroring into lblRetornoTouch. FinalizaRetirada then checks
''' balances, asks for confirmation, locks the window and posts one withdrawal per nonzero row.
''' </summary>
Public Class FRM_Retirada_Caixa

    ''' <summary>
    ''' Both are created in PreparaDataSet, and dtPGTO is the only table in dsPGTO, so
    ''' dsPGTO.Tables(0) elsewhere is this same table. The loops use one counter both as the table
    ''' row index and as the grid row handle, which assumes the grid shows rows in table order.
    ''' </summary>
    Dim dsPGTO As DataSet
    Dim dtPGTO As DataTable

    ''' <summary>
    ''' True only until the first Paint, so the focus-clearing call in the Paint handler runs just
    ''' once.
    ''' </summary>
    Dim arzLoad As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Layout is set here, before Load, so the grid size and the Valor column's editability are
        ' fixed before any data is bound.
        FrmLayout()
        'Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub FRM_Retirada_Caixa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A False from FrmLoad closes the form at once; exceptions from it are swallowed
            ' without a message.
            If Not FrmLoad() Then
                Me.Close() : Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the keypad is configured and the table is built and bound; on an
    ''' early return dsPGTO may not exist yet, which is why the Load handler closes the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            'Apaga tudo Edits_Cashbarras e Grid
            FrmErase()

            'Configura o Teclado virtual
            Call ControleTeclado1.ExibeDigitais(False)
            Call ControleTeclado1.DisplayEnabled(False)
            If Not ControleTeclado1.Configura_Teclado("Valor On Line") Then
                Return False
            End If

            'Monta Dataset de Controle
            If Not PreparaDataSet() Then
                Return False
            End If

            'Seta a Grade
            GridControl1.DataSource = dsPGTO.Tables(0)

            'Loga no Timer pra acertara a caixa paralela
            Timer2.Enabled = True

            ' Timer2 starts only after binding, so keypad mirroring begins once the grid has its
            ' table.
            FrmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' In touch mode Valor is read-only and the grid is 418 high at top 64, leaving room for
    ''' txtPagamento; otherwise the text box is hidden, Valor is editable and the grid is 474 high
    ''' at top 8.
    ''' </summary>
    Private Function FrmLayout() As Boolean
        FrmLayout = False
        Try
            'situa dados da tela frnte+
            If FuncoesDados.UsarCLS.UsandoTouch Then
                txtPagamento.Visible = True
                Col_Valor.OptionsColumn.AllowEdit = False
                Col_Valor.OptionsColumn.AllowFocus = False
                Col_Valor.OptionsColumn.ReadOnly = True
                Me.GridControl1.Size = New System.Drawing.Size(496, 418)
                Me.GridControl1.Location = New System.Drawing.Point(8, 64)
                ' The early exit keeps the non-touch settings below from overriding the touch
                ' ones.
                FrmLayout = True : Exit Function
            End If

            txtPagamento.Visible = False
            Col_Valor.OptionsColumn.AllowEdit = True
            Col_Valor.OptionsColumn.AllowFocus = True
            Col_Valor.OptionsColumn.ReadOnly = False
            Me.GridControl1.Size = New System.Drawing.Size(496, 474)
            Me.GridControl1.Location = New System.Drawing.Point(8, 8)
            FrmLayout = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
    Private Sub FRM_Faturamento_Pagamento_Parcelas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape goes through FrmClose, so the user is still asked before the form closes.
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False : Exit Sub
            End If
        Catch Ex As Exception
        End Try
    End Sub
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FrmClose()
        Catch Ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' ComMsg False closes without asking, as used after a successful withdrawal; the default
    ''' button is No, so pressing Enter at the prompt keeps the form open.
    ''' </summary>
    Private Sub FrmClose(Optional ByVal ComMsg As Boolean = True)
        Try
            If Not ComMsg OrElse MsgBox("Encerrar essa tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, FuncoesDados.UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Catch Ex As Exception
        End Try
    End Sub
    Private Sub FrmErase()
        Try


            txtPagamento.Text = Nullo

            ' The grid stays unbound until FrmLoad binds it to the newly built table.
            Me.GridControl1.DataSource = Nothing

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Each call replaces both fields with new objects. Columns go into dtPGTO before it joins the
    ''' dataset, and rows are added afterwards because LinhaDsADD reaches the table through
    ''' dsPGTO.Tables(0).
    ''' </summary>
    Private Function PreparaDataSet() As Boolean
        PreparaDataSet = False
        Try
            'Faz variável do dataset
            dsPGTO = New DataSet
            dtPGTO = New DataTable

            'Adiciona Colunas ao dataset
            ColunaDsADD("Tipo Pagamento", 2)
            ' Valor is Decimal, so the text amounts passed to LinhaDsADD are converted to that
            ' type when assigned, and every row starts at zero.
            ColunaDsADD("Valor", 1)

            'Adiciona Tables ao Dataset
            dsPGTO.Tables.Add(dtPGTO)

            'Adiciona Linhas ao Dataset
            LinhaDsADD("DINHEIRO", "0,00")
            LinhaDsADD("CHEQUE", "0,00")
            ' The fixed rows come first, so DINHEIRO is row 0 and CHEQUE is row 1; the query then
            ' adds one row for each distinct type flagged as card or ticket.
            Dim dtTemp As New DataSet
            dtTemp = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.UsarCLS.ConexaoDadosLocal, "SELECT [Tipo Pagamento] FROM [Caixa Local] WHERE [Cartão] = 1 OR [Ticket] = 1 GROUP BY [Tipo Pagamento]", False)

            Dim contador As Integer
            For contador = 0 To dtTemp.Tables(0).Rows.Count - 1
                ' Null types are skipped. No check against the fixed rows is made, so a query type
                ' matching DINHEIRO or CHEQUE would get a second row.
                If Not IsDBNull(dtTemp.Tables(0).Rows(contador).Item("Tipo Pagamento")) Then
                    LinhaDsADD(CStr(dtTemp.Tables(0).Rows(contador).Item("Tipo Pagamento")), "0,00")
                End If
            Next
            Call dtTemp.Dispose()

            ' After an exception the message is shown and the function returns its default False.
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' Tipo 1 gives a Decimal column and 2 a String column; a value matched by no Case leaves the
    ''' column at its default String type.
    ''' </summary>
    Private Function ColunaDsADD(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        ColunaDsADD = False
        Dim arzColuna As DataColumn
        Try
            ' Cria nova coluna
            arzColuna = New DataColumn
            'Dá nome ao campo
            arzColuna.ColumnName = Coluna

            Select Case Tipo
                Case 1 : arzColuna.DataType = System.Type.GetType("System.Decimal")
                Case 2 : arzColuna.DataType = System.Type.GetType("System.String")
                Case 3 : arzColuna.DataType = System.Type.GetType("system.Boolean")
            End Select
            dtPGTO.Columns.Add(arzColuna)

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

        End Try


    End Function
    ''' <summary>
    ''' Valor arrives as text and is converted to the column's type; if conversion fails the message
    ''' is shown and False is returned without adding the row.
    ''' </summary>
    Private Function LinhaDsADD(ByVal NomePgto As String, ByVal Valor As String) As Boolean
        LinhaDsADD = False
        Dim mLinha As DataRow
        Try
            ' Cria nova linha
            mLinha = dsPGTO.Tables(0).NewRow()
            'Adiciona os dados na linha de acordo com o tipo do campo (float,date,string....)
            mLinha("Tipo Pagamento") = NomePgto
            mLinha("Valor") = Valor
            'Adiciona linha criada dentro da tabela
            dsPGTO.Tables(0).Rows.Add(mLinha)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Only in touch mode does a click copy the focused row's payment type into txtPagamento.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If FuncoesDados.UsarCLS.UsandoTouch Then
                FrmSelect() : Exit Sub
            End If

        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves focus one row below the first selected row and selects it. With 4 rows and row 3
    ''' selected, 3 + 1 = 4 equals RowCount, so it returns False without moving.
    ''' </summary>
    Private Function FrmProximo() As Boolean
        FrmProximo = False
        Try
            If GridView2.RowCount = 0 Then   'sai se nao tver nada
                Return False
            End If

            If (GridView2.GetSelectedRows()(0) + 1) = GridView2.RowCount Then  'sai se for a ultima linha
                Return False
            End If
            GridView2.FocusedRowHandle = GridView2.GetSelectedRows()(0) + 1
            If FrmSelect() Then
                Return True
            End If
            Return False
        Catch ex As Exception : MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Mirror of FrmProximo: with row 0 selected nothing moves and False is returned.
    ''' </summary>
    Private Function FrmAnterior() As Boolean
        FrmAnterior = False
        Try
            If GridView2.RowCount = 0 Then   'sai se nao tver nada
                Return False
            End If

            If GridView2.GetSelectedRows()(0) = 0 Then  'sai se for a 1ª linha
                Return False
            End If
            GridView2.FocusedRowHandle = GridView2.GetSelectedRows()(0) - 1
            If FrmSelect() Then
                Return True
            End If
            Return False
        Catch ex As Exception : MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Reads the display text of the focused row's payment type. A negative focused handle or a
    ''' blank type returns False and leaves txtPagamento unchanged.
    ''' </summary>
    Private Function FrmSelect() As Boolean
        Dim figuraPGTO As String
        FrmSelect = False
        Try
            'Verifica se ha linha selecionada
            If GridView2.FocusedRowHandle < 0 Then Return False

            'Carrega variável com valor escolhido
            figuraPGTO = CStr(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Tipo Pagamento"))

            If Trim(figuraPGTO) = "" Then Return False
            'Retorna campo de pagamento escolhido
            txtPagamento.Text = figuraPGTO

            FrmSelect = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    Private Sub PbOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbOK_Touch.Click
        Try
            CarregaValor(txtPagamento.Text)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' In non-touch mode the keypad value goes into the focused row. In touch mode the first row
    ''' whose type text equals arzPagamento is used, and an empty keypad text leaves that row
    ''' unchanged. For example, with arzPagamento "CHEQUE" and keypad text "50,00", row 1 gets
    ''' whatever value CDbl2 returns for that text.
    ''' </summary>
    Private Function CarregaValor(ByVal arzPagamento As String) As Boolean
        Dim contador As Integer
        CarregaValor = False
        Try
            'confere se esta no modo Touch e se a variável foi passada entao.....
            If FuncoesDados.UsarCLS.UsandoTouch AndAlso arzPagamento = "" Then
                MsgBox("Escolha uma forma de pagamento e depois digite o valor !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            If Not FuncoesDados.UsarCLS.UsandoTouch Then
                GridView2.SetRowCellValue(GridView2.FocusedRowHandle, "Valor", FuncoesDados.CDbl2(lblRetornoTouch.Text))
            Else
                For contador = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(contador, "Tipo Pagamento") = arzPagamento Then
                        If lblRetornoTouch.Text = "" Then Exit For
                        GridView2.SetRowCellValue(contador, "Valor", CDbl2(lblRetornoTouch.Text))
                        Exit For
                    End If
                Next
            End If


            'Se Touch aguarda tela pra atualizar e depois some todo mundo
            GridView2.UpdateCurrentRow()
            GridView2.UpdateSummary()

            'Reseta valores da variável global e do TextBox
            ControleTeclado1.Tag = 2
            txtPagamento.Text = Nullo

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try


    End Function
    ''' <summary>
    ''' The timer is off during the tick and back on in Finally, so ticks cannot overlap.
    ''' lblRetornoTouch therefore holds the latest keypad text for CarregaValor to read.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            Timer2.Enabled = False
            lblRetornoTouch.Text = ControleTeclado1.ExibeValor

        Catch ex As Exception
        Finally
            Timer2.Enabled = True
        End Try
    End Sub
    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        Try
            FrmClose()

        Catch Ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This button and the menu item below run the same withdrawal routine.
    ''' </summary>
    Private Sub PbContinua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbContinua.Click
        Try
            FinalizaRetirada()
        Catch Ex As Exception
        End Try
    End Sub
    Private Sub PbMenuContinua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuContinua.Click
        Try
            FinalizaRetirada()
        Catch Ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Both the value change and leaving the lookup editor commit the edit, so later display-text
    ''' reads see the new value.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.EditValueChanged
        Try
            UpdateLinha(True)
        Catch Ex As Exception
        End Try
    End Sub
    Private Sub RepositoryItemLookUpEdit1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.Leave
        Try
            UpdateLinha(True)
        Catch Ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' PostEditor pushes the active editor value into the cell before UpdateCurrentRow commits the
    ''' row; Completo False skips the touch text-box refresh, as TelaCalcula does.
    ''' </summary>
    Private Sub UpdateLinha(ByVal Completo As Boolean)
        Try

            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()

            'Pega valores Via Touch
            If Completo AndAlso FuncoesDados.UsarCLS.UsandoTouch Then
                txtPagamento.Text = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Tipo Pagamento")
            End If

        Catch Ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only after every nonzero row has been posted and the form closed. OK marks that
    ''' the window was locked, so Finally unlocks it only then; Fechado marks a close, which keeps
    ''' the timer off.
    ''' </summary>
    Private Function FinalizaRetirada() As Boolean
        FinalizaRetirada = False
        Dim OK As Boolean = False
        Dim Fechado As Boolean = False
        Try


            ' The timer is stopped so the keypad value copied into lblRetornoTouch cannot change
            ' while amounts are read. The Finally block turns it back on unless the form was closed.
            Timer2.Enabled = False

            Dim acumulador As Integer = 0

            If Not FrmValida() Then
                Exit Function
            End If

            ' The first pass posts nothing. For each nonzero row, the balance query for that type
            ' and this register must succeed and Retorno1 must be at least the amount; for
            ' example, a balance of 80 against an amount of 100 stops here with a message.
            For acumulador = 0 To dsPGTO.Tables(0).Rows.Count - 1
                If FuncoesDados.CDbl2(GridView2.GetRowCellDisplayText(acumulador, "Valor")) <> 0 Then
                    If Not FuncoesDados.UsarCLS.ProcuraCampoBD1("Saldo Caixa", FuncoesDados.UsarCLS.ConexaoDadosLocal, "Execute Retirada_Verifica_Saldo " & FuncoesDados.crtTexto(GridView2.GetRowCellDisplayText(acumulador, "Tipo Pagamento")) & "," & FuncoesDados.crtNumero(FuncoesDados.UsarCLS.CaixaNumero), False) Then Exit Function
                    If FuncoesDados.CDbl2(FuncoesDados.UsarCLS.Retorno1) < FuncoesDados.CDbl2(GridView2.GetRowCellDisplayText(acumulador, "Valor")) Then
                        MsgBox("Valor em (" & LCase(GridView2.GetRowCellDisplayText(acumulador, "Tipo Pagamento")) & ") não disponível no caixa !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If
            Next

            ' A False from TelaExpliqueTwo cancels the withdrawal before the confirmation prompt.
            If Not FuncoesDados.TelaExpliqueTwo() Then Exit Function

            FuncoesDados.FrmEvento() : FuncoesDados.Sleep(100)

            If MsgBox("Confirma os valores de retirada ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, FuncoesDados.UsarCLS.paf_nome) = MsgBoxResult.No Then Exit Function

            ' From here on, Finally restores the controls even if a posting fails or throws.
            OK = True

            'Bloqueia tudo pra nao ser fechado no meio da operação
            PbOperacoes.Visible = False : PbOperacoes.Enabled = False
            PowerButtonFim.Visible = False : PowerButtonFim.Enabled = False
            BloqueiaMenu(PbMenuContinua)
            Me.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            'Espera a tela perceber
            FrmEvento() : Sleep(100)

            'Executa Todas Operações aqui
            For acumulador = 0 To dsPGTO.Tables(0).Rows.Count - 1
                If FuncoesDados.CDbl2(GridView2.GetRowCellDisplayText(acumulador, "Valor")) <> 0 Then
                    ' Each nonzero row is posted with the local and main connections, the amount
                    ' text and the payment type. A False stops the loop, so earlier rows stay
                    ' posted and zeroed while later rows keep their amounts.
                    If Not FuncoesDados.CaixaRealizaSangria(FuncoesDados.UsarCLS.ConexaoDadosLocal, FuncoesDados.UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(acumulador, "Valor"), FuncoesDados.UsarCLS.FrmVenda, False, GridView2.GetRowCellDisplayText(acumulador, "Tipo Pagamento"), False) Then Exit Function

                    ' Zeroing the row right after it is posted means a retry after a partial
                    ' failure posts only the remaining rows.
                    GridView2.SetRowCellValue(acumulador, "Valor", 0)
                    Sleep(100)
                End If
            Next
            MsgBox("Operação realizada !", MsgBoxStyle.Information, FuncoesDados.UsarCLS.paf_nome)
            Fechado = True
            FrmClose(False)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

            ' Controls are restored only if they were locked, so an early exit before confirmation
            ' leaves them untouched.
            If OK Then
                Me.Enabled = True
                PbOperacoes.Visible = True : PbOperacoes.Enabled = True
                PowerButtonFim.Visible = True : PowerButtonFim.Enabled = True
                DesbloqueiaMenu(PbMenuContinua, Shortcut.F2)
                Cursor.Current = Cursors.Default
                FrmEvento()
            End If
            ' The timer restarts on every path except a completed close.
            If Not Fechado Then Timer2.Enabled = True
        End Try
    End Function
    ''' <summary>
    ''' Returns True at the first row whose Valor text converts to nonzero, so negative amounts also
    ''' count. A grid that is all zero shows a message and returns False.
    ''' </summary>
    Private Function FrmValida() As Boolean
        FrmValida = False
        Dim Contador As Integer
        Dim SaldoCheck As Boolean
        Try
            'Verifica se pelo menos um recebimento foi feito
            SaldoCheck = False
            For Contador = 0 To dsPGTO.Tables(0).Rows.Count - 1
                If FuncoesDados.CDbl2(GridView2.GetRowCellDisplayText(Contador, "Valor")) <> 0 Then
                    SaldoCheck = True
                    Exit For
                End If
            Next
            If SaldoCheck Then Return True
            MsgBox("Nenhum valor preenchido na grade !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The first Paint clears focus from the grid once the window is visible.
    ''' </summary>
    Private Sub FRM_Retirada_Caixa_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If arzLoad Then

                FuncoesDados.LimpaeFoco(GridControl1, False)
                arzLoad = False : Exit Sub
            End If
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Needs a focused data row. The calculator opens modally and its result is read from
    ''' FuncoesDados.TotalCalculadora after the form is disposed; a blank total leaves the row
    ''' unchanged.
    ''' </summary>
    Private Function TelaCalcula() As Boolean
        TelaCalcula = False
        Try
            If GridView2.DataRowCount = 0 Then Return False
            If GridView2.FocusedRowHandle < 0 Then Return False

            Dim FrmTempo As Frm_Calculadora
            FrmTempo = New Frm_Calculadora()

            FrmTempo.ShowDialog()
            FrmTempo.Dispose()

            If Trim(FuncoesDados.TotalCalculadora) = "" Then Return False
            GridView2.SetRowCellValue(GridView2.FocusedRowHandle, "Valor", FuncoesDados.CDbl2(FuncoesDados.TotalCalculadora))

            UpdateLinha(False)

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            ' The keypad plus key opens the calculator and is marked handled, so the cell editor
            ' does not receive it.
            If e.KeyCode = Keys.Add Then e.Handled = True : TelaCalcula() : Exit Sub

        Catch Ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' With 4 rows, Enter finishes the withdrawal only when focus is on row 3; on other rows
    ''' nothing happens here.
    ''' </summary>
    Private Sub UltimaLinha()
        Try
            If GridView2.FocusedRowHandle = GridView2.RowCount - 1 Then
                FinalizaRetirada()
            End If

        Catch Ex As Exception
        End Try
    End Sub

    Private Sub RepositoryItemCalcEdit2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemCalcEdit2.KeyDown
        Try
            ' Handled stays False, so the grid still processes Enter normally.
            If e.KeyCode = Keys.Enter Then e.Handled = False : UltimaLinha() : Exit Sub
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub FRM_Retirada_Caixa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' Stopping the timer on close keeps it from reading the keypad once the form is going
            ' away.
            Timer2.Enabled = False
        Catch Ex As Exception
        End Try
    End Sub

End Class
