' Validates, recalculates and saves the payment lines of a cash-register reconciliation shown in
' GridView2. Each row compares the amount in the database with the amount the operator counted.
' Rows marked for cancellation, and rows typed ASSINADA, CORTESIA or CONTRA VALE, are exempt from
' the account and chart-of-accounts rules. Adding a payment type first saves pending grid edits
' through DevgridUpdate, then inserts the new line through ComCLS and reloads the grid with
' CarregaPagamento. ConciliacaoADD writes each row as a receipt and adds the total of cash
' withdrawals to the first cash line.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Conciliacao_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checks the rows from top to bottom and stops at the first missing field, focusing that row
    ''' so the user sees it. Returns True only after every eligible row passes, and False if an
    ''' exception is thrown.
    ''' </summary>
    Private Function ValidaFrm() As Boolean
        ' Posting the active editor first makes a value still being typed count as filled in.
        GridView2.PostEditor()
        ValidaFrm = False
        Try
            Dim i As Integer = 0
            Dim x As Integer = 0

            For i = 0 To GridView2.RowCount - 1
                ' Cancellation rows and the three exempt payment types skip every check below.
                If LinhaIndicativaCancelamento(i) = False AndAlso GridView2.GetRowCellValue(i, "Tipo Pagamento") <> "ASSINADA" And GridView2.GetRowCellValue(i, "Tipo Pagamento") <> "CORTESIA" And GridView2.GetRowCellValue(i, "Tipo Pagamento") <> "CONTRA VALE" Then

                    ' The display text is tested rather than the value, so a null cell and an
                    ' empty lookup both count as blank.
                    If GridView2.GetRowCellDisplayText(i, "Código Conta") = "" Then
                        GridView2.FocusedRowHandle = i
                        MsgBox("Conta para depósito não pode ficar em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If

                    ' Only cash withdrawal rows require a creditor.
                    If GridView2.GetRowCellValue(i, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                        If GridView2.GetRowCellDisplayText(i, "Credor") = "" Then
                            GridView2.FocusedRowHandle = i
                            MsgBox("Credor não pode ficar em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function
                        End If

                    End If

                    If GridView2.GetRowCellDisplayText(i, "Plano Contas 1") = "" Then
                        GridView2.FocusedRowHandle = i
                        MsgBox("Plano de contas 1 não pode ficar em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If

                    If GridView2.GetRowCellDisplayText(i, "Plano Contas 2") = "" Then
                        GridView2.FocusedRowHandle = i
                        MsgBox("Plano de contas 2 não pode ficar em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If
                End If
            Next i

            ValidaFrm = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Recomputes Diferença for every row in order, focusing each one. CalculaDiferenca returns
    ''' False only when it throws, so False here means a row's calculation failed and the rows after
    ''' it were not recalculated.
    ''' </summary>
    Private Function ComparaDiferenca() As Boolean
        ComparaDiferenca = False
        Try


            For PosicaoGrid As Integer = 0 To GridView2.RowCount - 1

                GridView2.FocusedRowHandle = PosicaoGrid
                If CalculaDiferenca(PosicaoGrid) = False Then
                    ComparaDiferenca = False
                    Exit Function
                End If
            Next PosicaoGrid

            ComparaDiferenca = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Compares the footer totals of the counted column and the original counted column as numbers,
    ''' so equal sums pass even when their texts are formatted differently.
    ''' </summary>
    Private Function ComparaDigitado() As Boolean
        ComparaDigitado = False
        Try
            Dim SomatoriaNovoValorApurado As String = ColValorApurado.SummaryText
            Dim SomatoriaApuradoOriginal = ColValorApuradoOriginal.SummaryText

            If CDbl2(SomatoriaNovoValorApurado) <> CDbl2(SomatoriaApuradoOriginal) Then

                ' Users without the named right are refused outright. Users who have it get a
                ' Yes/No prompt whose default button is No, so pressing Enter keeps the check
                ' failing.
                If ComCLS.ChecaDireitoAcesso("CONCILIAR CAIXA COM VALOR DIFERENTE AO APURADO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, "0", "0", "0", "1") = False Then

                    MsgBox(("A somatória do novo valor apurado não pode ser diferente do valor apurado original que e de R$ " & SomatoriaApuradoOriginal) _
                    , MsgBoxStyle.Exclamation, Config.paf_nome)

                    Exit Function
                Else
                    If MsgBox(("A somatória do novo valor apurado: R$ " & SomatoriaNovoValorApurado & " é diferente " & _
                        "do valor apurado original: R$ " & SomatoriaApuradoOriginal & ", continuar ?") _
                    , MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then

                        ComparaDigitado = False
                        Exit Function

                    End If
                End If

            End If

            ComparaDigitado = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Recomputes the difference as soon as the calculator editor loses focus. PostEditor and
    ''' UpdateCurrentRow push the typed value into the row first; otherwise CalculaDiferenca would
    ''' read the old Valor Apurado. Errors are ignored.
    ''' </summary>
    Private Sub RepositoryItemCalcEdit2_Leave(sender As System.Object, e As System.EventArgs) Handles RepositoryItemCalcEdit2.Leave
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
            CalculaDiferenca(GridView2.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Diferença is the database amount minus the counted amount, both read from display text. For
    ''' example, 150,00 in the database and 120,00 counted gives 30,00, while 170,00 counted gives
    ''' -20,00. Returns True once the cell is set and False if conversion or setting throws.
    ''' </summary>
    Private Function CalculaDiferenca(ByVal Row As Integer) As Boolean
        CalculaDiferenca = False
        Try
            GridView2.SetRowCellValue(Row, ColDiferenca, CDbl2(GridView2.GetRowCellDisplayText(Row, "Valor Banco Dados")) - CDbl2(GridView2.GetRowCellDisplayText(Row, "Valor Apurado")))
            CalculaDiferenca = True
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' The menu item and the button below both run the same add routine.
    ''' </summary>
    Private Sub btnMenuAddFormaPgto_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAddFormaPgto.ItemClick
        Try
            AddPagamentoGrade()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAddPgto_Click(sender As System.Object, e As System.EventArgs) Handles btnAddPgto.Click
        Try
            AddPagamentoGrade()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds the payment type chosen in cboFormaPgto to the reconciliation. It requires a non-empty
    ''' choice, the access right and a confirmation, and returns True only when the insert and the
    ''' reload both succeed.
    ''' </summary>
    Private Function AddPagamentoGrade() As Boolean
        Dim PosicaoAtualGrid As Integer
        AddPagamentoGrade = False
        Try
            If cboFormaPgto.Text = "" Then
                MontaMsgBox("Escolha uma forma de pagamento !", 2, Config.paf_nome)
                Exit Function

            Else
                'Valida direito do Usuario
                If ComCLS.ChecaDireitoAcesso("ADICIONAR PAGAMENTO NA CONCILIAÇÃO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, "0", "0", "0", "1") = False Then
                    MontaMsgBox("Acesso negado !", 2, Config.paf_nome)
                    Exit Function
                End If

                ' Style 4 and reply 7 are the YesNo and No codes of the standard MsgBox numbering;
                ' a reply of 7 abandons the add.
                If MontaMsgBox("Adicionar o pagamento : " & cboFormaPgto.Text & " ?", 4, Config.paf_nome) = 7 Then
                    AddPagamentoGrade = False
                    Exit Function
                End If

                Dim Ticket, Cartao As Boolean

                ' Code 2 or any code in m_codigosTicket marks a ticket, and code 3 or any code in
                ' m_codigosCartoes marks a card. The ticket test runs first, so a code in both
                ' lists counts as a ticket. Both flags are passed to ConciliacaoInsert.
                If cboFormaPgto.EditValue = 2 Or m_codigosTicket.Contains(CInt(cboFormaPgto.EditValue)) Then

                    Ticket = True
                    Cartao = False


                ElseIf cboFormaPgto.EditValue = 3 Or m_codigosCartoes.Contains(CInt(cboFormaPgto.EditValue)) Then

                    Ticket = False
                    Cartao = True

                Else

                    Ticket = False
                    Cartao = False

                End If


                ' Pending edits are saved before the insert because CarregaPagamento reloads the
                ' grid and would discard unsaved values. A failed save stops the add.
                If DevgridUpdate() = False Then
                    AddPagamentoGrade = False
                    Exit Function
                End If

                If ComCLS.ConciliacaoInsert(Config.ConexaoDados, Config.ConexaoDados,
                       txtDataAbertura.Text, txtOperadorAbertura.Text, cboFormaPgto.Text, "0", txtLoja.Text, "0", Cartao, _
                       Ticket, txtOperadorFechamento.Text, txtDataFechamento.Text, _
                       txtPeriodo.Text, False, Config.TemWEB, False, Config.ConfigUsuarioNome, txtNumeroFechamento.Text, _
                       txtNumeroCaixa.Text, False, 0) = False Then

                    AddPagamentoGrade = False
                    Exit Function
                End If

                ' The focused row is remembered only when rows exist. On an empty grid the
                ' position stays 0, and row 0 is focused after the reload.
                If GridView2.DataRowCount > 0 Then PosicaoAtualGrid = GridView2.FocusedRowHandle

                If CarregaPagamento() Then

                    GridView2.FocusedRowHandle = PosicaoAtualGrid

                Else
                    AddPagamentoGrade = False
                    Exit Function
                End If

                AddPagamentoGrade = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends one row to the first table of dsPgto. The four amounts go through CDbl2 and
    ''' FormataPreco so they are stored in price format, and the two flags go through CBoolMister.
    ''' On error it reports and logs the message and returns False.
    ''' </summary>
    Private Function AddLinhaDataSetPgto(ByVal Pagamento As String, ByVal ValorBD As String, ByVal ValorApurado As String, _
                                         ByVal Diferenca As String, ByVal Vencimento As String, ByVal Conta As String, Cartao As Boolean, Ticket As Boolean, ValorApuradoOriginal As String) As Boolean

        AddLinhaDataSetPgto = False
        Try

            Dim Row As DataRow = dsPgto.Tables(0).NewRow

            Row("Tipo Pagamento") = Pagamento
            Row("Valor Banco Dados") = FormataPreco(CDbl2(ValorBD))
            Row("Valor Apurado") = FormataPreco(CDbl2(ValorApurado))
            Row("Diferença") = FormataPreco(CDbl2(Diferenca))
            Row("Data Vencimento") = Vencimento
            Row("Código Conta") = Conta
            Row("Cartão") = CBoolMister(Cartao)
            Row("Ticket") = CBoolMister(Ticket)
            Row("Valor Apurado Original") = FormataPreco(CDbl2(ValorApuradoOriginal))

            dsPgto.Tables(0).Rows.Add(Row)

            AddLinhaDataSetPgto = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves the grid edits row by row with UpdateConcilicao, identifying each row by its Controle.
    ''' ValidaSangria must pass first, and FrmEvento runs before the loop. Returns False at the
    ''' first failed update, and the rows already updated stay updated.
    ''' </summary>
    Private Function DevgridUpdate() As Boolean
        DevgridUpdate = False
        Try

            Dim Contador As Integer = 0
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()

            Dim ControlePagamento As String
            Dim CodigoCredor As String
            Dim PC1 As String
            Dim PC2 As String

            If ValidaSangria() = True Then
                FrmEvento()
            Else
                DevgridUpdate = False
                Exit Function
            End If

            ' Unlike the block that gathers the codes, the update runs for every row, so exempt
            ' rows still send their counted value and due date.
            For i = 0 To GridView2.RowCount - 1
                If LinhaIndicativaCancelamento(i) = False AndAlso GridView2.GetRowCellValue(i, "Tipo Pagamento") <> "ASSINADA" And GridView2.GetRowCellValue(i, "Tipo Pagamento") <> "CORTESIA" And GridView2.GetRowCellValue(i, "Tipo Pagamento") <> "CONTRA VALE" Then

                    ' Null cells become Nullo, so the update receives that marker instead of
                    ' DBNull.
                    If IsDBNull(GridView2.GetRowCellValue(i, "Código Conta")) = True Then
                        ControlePagamento = Nullo
                    Else
                        ControlePagamento = GridView2.GetRowCellValue(i, "Código Conta")
                    End If

                    If IsDBNull(GridView2.GetRowCellValue(i, "Credor")) = True Then
                        CodigoCredor = Nullo
                    Else
                        ' The creditor is taken only from cash withdrawal rows; for other types
                        ' the variable keeps whatever it already held.
                        If GridView2.GetRowCellValue(i, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                            CodigoCredor = GridView2.GetRowCellValue(i, "Credor")
                        End If
                    End If

                    If IsDBNull(GridView2.GetRowCellValue(i, "Plano Contas 1")) = True Then
                        PC1 = Nullo
                    Else
                        PC1 = GridView2.GetRowCellValue(i, "Plano Contas 1")
                    End If

                    If IsDBNull(GridView2.GetRowCellValue(i, "Plano Contas 2")) = True Then
                        PC2 = Nullo
                    Else
                        PC2 = GridView2.GetRowCellValue(i, "Plano Contas 2")
                    End If

                End If

                If ComCLS.UpdateConcilicao(Config.ConexaoDados, GridView2.GetRowCellDisplayText(i, "Valor Apurado"), ControlePagamento, _
                GridView2.GetRowCellDisplayText(i, "Data Vencimento"), Config.ConfigUsuarioNome, _
                GridView2.GetRowCellDisplayText(i, "Controle"), CodigoCredor, PC1, PC2) = False Then
                    DevgridUpdate = False
                    Exit Function
                End If

                ' Resetting after each update keeps one row's account, creditor and plan codes
                ' from being sent with the next row.
                ControlePagamento = Nullo
                CodigoCredor = Nullo
                PC1 = Nullo
                PC2 = Nullo

            Next

            DevgridUpdate = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes every grid row as a receipt through RecebimentoInsert, using the shift fields from
    ''' the form. A first pass totals the cash withdrawals, and the second pass adds that total to
    ''' the counted amount of the first DINHEIRO row. Returns False at the first failed insert, and
    ''' rows already inserted stay.
    ''' </summary>
    Private Function ConciliacaoADD() As Boolean
        ConciliacaoADD = False

        Dim TemDinheiro As Boolean
        Dim ValorPgtoPassagem As String
        Try
            Dim ControlePagamento As String
            Dim CodigoCredor As String
            Dim PC1 As String
            Dim PC2 As String

            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()

            ' The total is kept in a String. Using += with a Double converts it to a number, adds,
            ' and stores the sum back as text; for example, withdrawals of 50 and 30 leave "80".
            ValorPgtoPassagem = CStr(0)
            TemDinheiro = False


            'pega valor para passagem de troco
            For i = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellDisplayText(i, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                    ValorPgtoPassagem += CDbl2(GridView2.GetRowCellDisplayText(i, "Valor Apurado"))
                End If
            Next

            For i = 0 To GridView2.RowCount - 1
                If LinhaIndicativaCancelamento(i) = False AndAlso GridView2.GetRowCellValue(i, "Tipo Pagamento") <> "ASSINADA" And GridView2.GetRowCellValue(i, "Tipo Pagamento") <> "CORTESIA" And GridView2.GetRowCellValue(i, "Tipo Pagamento") <> "CONTRA VALE" Then

                    If IsDBNull(GridView2.GetRowCellValue(i, "Código Conta")) = True Then
                        ControlePagamento = Nullo
                    Else
                        ControlePagamento = GridView2.GetRowCellValue(i, "Código Conta")
                    End If

                    If IsDBNull(GridView2.GetRowCellValue(i, "Credor")) = True Then
                        CodigoCredor = Nullo
                    Else
                        If GridView2.GetRowCellValue(i, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                            CodigoCredor = GridView2.GetRowCellValue(i, "Credor")
                        End If
                    End If

                    If IsDBNull(GridView2.GetRowCellValue(i, "Plano Contas 1")) = True Then
                        PC1 = Nullo
                    Else
                        PC1 = GridView2.GetRowCellValue(i, "Plano Contas 1")
                    End If

                    If IsDBNull(GridView2.GetRowCellValue(i, "Plano Contas 2")) = True Then
                        PC2 = Nullo
                    Else
                        PC2 = GridView2.GetRowCellValue(i, "Plano Contas 2")
                    End If

                End If

                Dim TmpValor As String

                ' Only the first DINHEIRO row receives the withdrawal total, because TemDinheiro
                ' stops it from being added again. For example, counted 200 with withdrawals
                ' totalling 80 sends 280, and a blank counted value counts as 0, so 80 is sent.
                If GridView2.GetRowCellValue(i, "Tipo Pagamento") = "DINHEIRO" And TemDinheiro = False Then

                    If String.IsNullOrWhiteSpace(GridView2.GetRowCellDisplayText(i, "Valor Apurado")) Then

                        TemDinheiro = True
                        TmpValor = CDbl2(CStr(0)) + (CDbl2(ValorPgtoPassagem))

                    Else
                        TemDinheiro = True
                        TmpValor = CDbl(GridView2.GetRowCellDisplayText(i, "Valor Apurado")) + (CDbl2(ValorPgtoPassagem))

                    End If

                Else
                    ' Every other row, including any later DINHEIRO row, sends its counted display
                    ' text unchanged.
                    TmpValor = GridView2.GetRowCellDisplayText(i, "Valor Apurado")
                End If


                ' Cartão, Ticket and Controle are passed as raw cell values, not as display text.
                If ComCLS.RecebimentoInsert(Config.ConexaoDados, txtLoja.Text,
                txtDataAbertura.Text, txtNumeroCaixa.Text, txtNumeroFechamento.Text,
                Config.ConfigUsuarioNome, GridView2.GetRowCellDisplayText(i, "Tipo Pagamento"), "",
                TmpValor,
                ControlePagamento, GridView2.GetRowCellDisplayText(i, "Data Vencimento"), _
                GridView2.GetRowCellValue(i, "Cartão"), GridView2.GetRowCellValue(i, "Ticket"), txtPeriodo.Text, _
                PC1, PC2, GridView2.GetRowCellValue(i, "Controle"), CodigoCredor, Config.TemWEB, Nothing, 0) = False Then

                    ConciliacaoADD = False
                    Exit Function
                End If

                ' An exempt row that follows gets these reset values instead of the previous row's
                ' codes.
                ControlePagamento = Nullo
                CodigoCredor = Nullo
                PC1 = Nullo
                PC2 = Nullo

            Next
            ConciliacaoADD = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
