' Reconciles one cash-register closing. On load it finds the closing header for the chosen date,
' closing number, register and store. It fills the grid with that closing's payment rows still
' marked Conciliado = 0, and fills the lookups for deposit account, creditor, both
' chart-of-account levels and the payment-form combo. Edits are posted to the grid at once and
' each row's difference is recalculated. FinalizaFrm is reached from the close-menu button or from
' Enter on the last row's account lookup; it sweeps focus through the rows, validates,
' recalculates, checks the counted total, asks for confirmation and runs three write steps before
' closing, and the first checked step returning False stops the chain.
Partial Public Class FRM_Conciliacao_Caixa
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Windows Form Designer generated code "

#End Region


    ''' <summary>
    ''' The form closes at once unless LoadFrm returns True; LoadFrm catches its own exceptions and
    ''' returns False, so a load error also closes the form.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If Not LoadFrm() Then Me.Close() : Exit Sub

        Catch ex As Exception

        End Try

    End Sub
    Private Function LoadFrm() As Boolean

        LoadFrm = False
        Try

            ' The error context is set before any query runs. Each step below must succeed in
            ' order, so Carregando is cleared and True returned only after a full load.
            UsarCLS.FormularioProgramaErro = "Conciliacao de Caixa"
            UsarCLS.ExeProgramaErro = "TalraRel"

            CancelaTxt()
            ' The header must be found before the payment rows are loaded; a missing closing stops
            ' loading with a warning from CarregaFechamento.
            If Not CarregaFechamento() Then Exit Function
            If Not CarregaPagamento() Then Exit Function

            'Carrega as contas para depóstio
            If Not PreencheComboBoxDislpay(Me.RepositoryConta, "Execute Seleciona_Contas_Deposito " & crtNumero(ConcilicaoLoja), "Nome Conta") Then Exit Function
            If Not PreencheComboBoxDislpay(Me.RepositoryCredor, "SELECT [Nome Fornecedor] 'Credor' FROM Fornecedores", "Credor") Then Exit Function
            If Not PreencheComboBoxDislpay(Me.RepositoryPlano1, "SELECT [Nome Conta] 'Plano Contas 1' FROM [Plano de Contas] WHERE [Número Plano] = 1", "Plano Contas 1") Then Exit Function
            If Not PreencheComboBoxDislpay(Me.RepositoryPlano2, "SELECT [Nome Conta] 'Plano Contas 2' FROM [Plano de Contas] WHERE [Número Plano] = 2", "Plano Contas 2") Then Exit Function

            If Not ComboPagamento() Then Exit Function

            Carregando = False
            LoadFrm = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets the success flag to False, so it becomes True only through FinalizaFrm, and empties
    ''' the header boxes and detaches the grid before anything is loaded.
    ''' </summary>
    Private Sub CancelaTxt()

        Try

            FechouCaixaSucesso = False

            Me.txtOperadorAbertura.Text = Nullo
            Me.txtDataAbertura.Text = Nullo
            Me.txtOperadorFechamento.Text = Nullo
            Me.txtDataFechamento.Text = Nullo
            Me.txtNumeroFechamento.Text = Nullo
            Me.txtNumeroCaixa.Text = Nullo
            Me.txtLoja.Text = Nullo

            Me.GridControl1.DataSource = Nothing

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Function CarregaFechamento() As Boolean

        CarregaFechamento = False
        Try
            Dim sSQL As String

            ' The WHERE clause compares day, month and year separately, so any opening time on the
            ' date in ConcilicaoDtCaixa matches. GROUP BY on every selected column collapses the
            ' closing's many payment rows into one header row.
            sSQL += "SELECT "
            sSQL += "   [Operador Abertura], "
            sSQL += "   [Data/Hora Abertura], "
            sSQL += "   [Operador Fechamento], "
            sSQL += "   [Data/Hora Fechamento], "
            sSQL += "   [Nº Fechamento], "
            sSQL += "   [Nº Caixa], "
            sSQL += "   [Loja], "
            sSQL += "   [Período] "
            sSQL += "FROM "
            sSQL += "   [Conciliação de Caixa] "
            sSQL += "WHERE "
            sSQL += "   DAY([Data/Hora Abertura]) = " & CDate(ConcilicaoDtCaixa).Day & " AND MONTH([Data/Hora Abertura]) = " & CDate(ConcilicaoDtCaixa).Month & " AND YEAR([Data/Hora Abertura]) = " & CDate(ConcilicaoDtCaixa).Year
            sSQL += " AND [Nº Fechamento] = " & ConcilicaoFechamento & " AND [Nº Caixa] = " & ConcilicaoCaixa & " AND [Loja] = " & ConcilicaoLoja & Space(1)
            sSQL += "GROUP BY "
            sSQL += "   [Operador Abertura], "
            sSQL += "   [Data/Hora Abertura], "
            sSQL += "   [Operador Fechamento], "
            sSQL += "   [Data/Hora Fechamento], "
            sSQL += "   [Nº Fechamento], "
            sSQL += "   [Nº Caixa], "
            sSQL += "   [Loja], "
            sSQL += "   [Período]"

            ' The eight field names are followed by two empty slots. On success the values come
            ' back in Retorno1 to Retorno8 in the same order, which is why each box takes the
            ' Retorno with the matching position.
            If Not UsarCLS.ProcuraCampos("Operador Abertura", "Data/Hora Abertura", "Operador Fechamento", "Data/Hora Fechamento", "Nº Fechamento", "Nº Caixa", "Loja", "Período", "", "", UsarCLS.ConexaoDados, sSQL, UsarCLS.TemWEB) Then
                MsgBox("Os dados do fechamento nº " & ConcilicaoFechamento & " não foram encontradas !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            Else

                Me.txtOperadorAbertura.Text = UsarCLS.Retorno1
                Me.txtDataAbertura.Text = UsarCLS.Retorno2
                Me.txtOperadorFechamento.Text = UsarCLS.Retorno3
                Me.txtDataFechamento.Text = UsarCLS.Retorno4
                Me.txtNumeroFechamento.Text = UsarCLS.Retorno5
                Me.txtNumeroCaixa.Text = UsarCLS.Retorno6
                Me.txtLoja.Text = UsarCLS.Retorno7
                Me.txtPeriodo.Text = UsarCLS.Retorno8
            End If

            CarregaFechamento = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function CarregaPagamento() As Boolean

        CarregaPagamento = False
        Try

            Dim sSQL As String
            ' Diferença is bank value minus counted value, e.g. 200,00 - 180,00 = 20,00, placed
            ' ahead of all table columns. Only rows for the same closing, register, store and date
            ' with Conciliado = 0 are loaded, ordered by Controle.
            sSQL += "SELECT "
            sSQL += "    ([Valor Banco Dados] - [Valor Apurado]) as [Diferença], "
            sSQL += "    * "
            sSQL += "FROM "
            sSQL += "    [Conciliação de Caixa] "
            sSQL += "WHERE "
            sSQL += "    DAY([Data/Hora Abertura]) = " & CDate(ConcilicaoDtCaixa).Day & " AND MONTH([Data/Hora Abertura]) = " & CDate(ConcilicaoDtCaixa).Month & " AND YEAR([Data/Hora Abertura]) = " & CDate(ConcilicaoDtCaixa).Year
            sSQL += " AND [Nº Fechamento] = " & ConcilicaoFechamento & " AND [Nº Caixa] = " & ConcilicaoCaixa & " AND [Loja] = " & ConcilicaoLoja & " AND [Conciliado] = 0 "
            sSQL += " ORDER BY "
            sSQL += "    [Controle]"

            ' dsPgto keeps the DataSet whose first table becomes the grid source, so values edited
            ' in the grid are written into that table.
            dsPgto = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, sSQL, UsarCLS.TemWEB)
            Me.GridControl1.DataSource = dsPgto.Tables(0)

            CarregaPagamento = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function ComboPagamento() As Boolean

        ComboPagamento = False
        Try
            ' A fresh two-column table is built on every call: text Forma de Pagamento and decimal
            ' Codigo. LinhaDataSet writes into ds.Tables(0), so the table must be added before any
            ' row is appended.
            ds = New DataSet
            dt = New DataTable

            ColunaDataSet("Forma de Pagamento", 2, dt)
            ColunaDataSet("Codigo", 1, dt)

            ds.Tables.Add(dt)

            ' Codigo marks the kind of payment, not the entry: 1 for cash and cheque, 2 for each
            ' ticket, 3 for each card. Several entries therefore share one value.
            LinhaDataSet("DINHEIRO", 1)
            LinhaDataSet("CHEQUE", 1)

            Dim dsT1 As New DataSet
            ' Tickets and cards are looked up for UsarCLS.ConfigLoja rather than for the
            ' reconciled store, and rows with a null name are skipped.
            dsT1 = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Pagamento_Seleciona_Tickets " & crtNumero(UsarCLS.ConfigLoja) & ",''", False)
            For I As Integer = 0 To dsT1.Tables(0).Rows.Count - 1
                If Not IsDBNull(dsT1.Tables(0).Rows(I).Item("Nome Ticket")) Then
                    LinhaDataSet(dsT1.Tables(0).Rows(I).Item("Nome Ticket"), 2)
                End If
            Next

            Dim dsT2 As New DataSet
            dsT2 = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Pagamento_Seleciona_Cartoes_Credito " & crtNumero(UsarCLS.ConfigLoja) & ",''", False)
            For I As Integer = 0 To dsT2.Tables(0).Rows.Count - 1
                If Not IsDBNull(dsT2.Tables(0).Rows(I).Item("Nome Cartão")) Then
                    LinhaDataSet(dsT2.Tables(0).Rows(I).Item("Nome Cartão"), 3)
                End If
            Next

            ' Entries appear in the order they were added: cash, cheque, then tickets, then cards.
            Me.cbFormaPgto.DataSource = ds.Tables(0)
            Me.cbFormaPgto.DisplayMember = "Forma de Pagamento"
            Me.cbFormaPgto.ValueMember = "Codigo"

            ComboPagamento = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one typed column to Table: 1 gives Decimal, 2 String, 3 Boolean, and any other Tipo
    ''' leaves the DataColumn default type, String. On error the message is reported and recorded
    ''' through UsarCLS and False is returned, a result ComboPagamento does not check.
    ''' </summary>
    Private Function ColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer, ByVal Table As DataTable) As Boolean

        ColunaDataSet = False
        Try

            Dim column As DataColumn = New DataColumn
            column.ColumnName = Coluna

            'define o tipo
            Select Case Tipo

                Case 1 'Money
                    column.DataType = Type.GetType("System.Decimal")

                Case 2 'Texto
                    column.DataType = Type.GetType("System.String")

                Case 3 ' logico 
                    column.DataType = Type.GetType("system.Boolean")

            End Select

            Table.Columns.Add(column)
            ColunaDataSet = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends a row to the first table of ds, with the payment name in column 0 and the code in
    ''' column 1. The code arrives as a string and is converted to the column's Decimal type on
    ''' assignment. Any failure is swallowed and the row is simply not added.
    ''' </summary>
    Private Sub LinhaDataSet(ByVal Pagamento As String, ByVal Codigo As String)

        Try
            Dim Line As DataRow
            Line = ds.Tables(0).NewRow

            Line(0) = Pagamento
            Line(1) = Codigo

            ds.Tables(0).Rows.Add(Line)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The form closes only on a Yes answer; No leaves the form and its grid edits as they are.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            If MsgBox("Encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
                Exit Sub
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The close-menu button starts finalizing, and its Boolean result is not used further.
    ''' </summary>
    Private Sub PbMenuFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFecha.Click
        Try
            If Not FinalizaFrm() Then Exit Sub

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Finalizando blocks re-entry, for instance Enter on the last row's account lookup while
    ''' another run is still open. A blocked call returns False without doing anything.
    ''' </summary>
    Private Function FinalizaFrm() As Boolean

        If Not Finalizando Then
            FinalizaFrm = False
            Try

                Finalizando = True

                Dim Row As Integer = 0
                ' The focus sweep runs before validation and the comparisons read the grid. The
                ' three write steps run only after the user confirms, and each stops the chain on
                ' False, leaving the later steps unrun.
                If Not GradeLopping() Then Exit Function

                'Verifica os dados digitados, não podem estar vazios
                If Not ValidaFrm() Then Exit Function

                If Not ComparaDiferenca() Then Exit Function

                If Not ComparaDigitado() Then Exit Function

                If MsgBox("Confirma conciliação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then Exit Function

                If Not DevgridUpdate() Then Exit Function

                If Not ConciliacaoADD() Then Exit Function

                If Not DiferencaADD() Then Exit Function

                ' The success flag is set only after all three writes have returned True.
                FechouCaixaSucesso = True
                Me.Close()

                FinalizaFrm = True
            Catch ex As Exception
                ' Any exception shows its message and closes the form without setting the success
                ' flag.
                MsgBox(ex.Message)
                Me.Close()

            Finally
                ' This runs on every path, including an early Exit Function, so a later call can
                ' finalize again.
                Finalizando = False
                Me.Enabled = True
            End Try
        End If

    End Function

    ''' <summary>
    ''' Sets the focused row to each handle from 0 to RowCount - 1 in turn, ending on the last row.
    ''' With no rows it just returns True.
    ''' </summary>
    Private Function GradeLopping() As Boolean

        GradeLopping = False
        Try

            For I As Integer = 0 To GridView2.RowCount - 1
                GridView2.FocusedRowHandle = I
            Next

            GradeLopping = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rows typed ASSINADA, CORTESIA or CONTRA VALE skip every check. Other rows need a deposit
    ''' account and both plan levels, and SANGRIA DINHEIRO rows also need a creditor; blank means
    ''' empty display text. The first failing row is focused and warned about, and validation ends
    ''' with False.
    ''' </summary>
    Private Function ValidaFrm() As Boolean
        ValidaFrm = False
        Dim I As Integer = 0
        Dim Rows As Integer = 0
        Try
            I = 0
            Rows = 0

            For I = 0 To GridView2.RowCount - 1

                If GridView2.GetRowCellValue(I, "Tipo Pagamento") <> "ASSINADA" And GridView2.GetRowCellValue(I, "Tipo Pagamento") <> "CORTESIA" And GridView2.GetRowCellValue(I, "Tipo Pagamento") <> "CONTRA VALE" Then
                    If GridView2.GetRowCellDisplayText(I, "Código Conta") = "" Then
                        GridView2.FocusedRowHandle = I
                        MsgBox("Conta para depósito não pode ficar em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    If GridView2.GetRowCellValue(I, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                        If GridView2.GetRowCellDisplayText(I, "Credor") = "" Then
                            GridView2.FocusedRowHandle = I
                            MsgBox("Credor não pode ficar em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If

                    If GridView2.GetRowCellDisplayText(I, "Plano Contas 1") = "" Then
                        GridView2.FocusedRowHandle = I
                        MsgBox("Plano de contas 1 não pode ficar em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    If GridView2.GetRowCellDisplayText(I, "Plano Contas 2") = "" Then
                        GridView2.FocusedRowHandle = I
                        MsgBox("Plano de contas 2 não pode ficar em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If
            Next

            ValidaFrm = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Recomputes Diferença for every row, focusing each. Because CalculaDiferenca shows nothing on
    ''' failure, a False here stops finalizing silently.
    ''' </summary>
    Private Function ComparaDiferenca() As Boolean
        ComparaDiferenca = False

        Try
            For I As Integer = 0 To GridView2.RowCount - 1
                GridView2.FocusedRowHandle = I
                If Not CalculaDiferenca(I) Then Exit Function
            Next

            ComparaDiferenca = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Compares the footer summaries of the edited and original counted-value columns after parsing
    ''' them with CDbl2. When they differ, a user without the access right is blocked with the
    ''' original total shown, and a user with it must answer a question whose default button is No.
    ''' For example, 480,00 against 500,00 needs both the right and a Yes.
    ''' </summary>
    Private Function ComparaDigitado() As Boolean

        ComparaDigitado = False
        Try

            Dim Apurado As String = Me.ColValorApurado.SummaryText
            Dim ApuradoOriginal As String = Me.ColValorApuradoOriginal.SummaryText

            If CDbl2(Apurado) <> CDbl2(ApuradoOriginal) Then

                If Not UsarCLS.ChecaDireitoAcesso("CONCILIAR CAIXA COM VALOR DIFERENTE AO APURADO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, "0", "0", "0", "1") Then
                    MsgBox("A somatória do novo valor apurado não pode ser diferente do valor apurado original que e de R$ " & ApuradoOriginal, MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                Else
                    If MsgBox("A somatória do novo valor apurado: R$ " & Apurado & " é diferente do valor apurado original: R$ " & ApuradoOriginal & ", continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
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
    ''' PostEditor and UpdateCurrentRow store the typed value in the row first, because
    ''' CalculaDiferenca reads the cells' display text. Its result is ignored here.
    ''' </summary>
    Private Sub RepositoryItemCalcEdit2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemCalcEdit2.Leave
        Try

            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()

            CalculaDiferenca(GridView2.FocusedRowHandle)

        Catch ex As Exception

        End Try
    End Sub

    Private Function CalculaDiferenca(ByVal Row As Integer) As Boolean

        CalculaDiferenca = False
        Try

            ' Difference is bank value minus counted value, the same formula the query uses for
            ' Diferença; e.g. 150,00 - 120,00 = 30,00. Row is a grid row handle, and the data row
            ' behind it is taken from the view, so sorting or filtering does not matter. On any
            ' error this returns False with no message.
            Me.GridView2.GetDataRow(Row).Item("Diferença") = (CDbl2(Me.GridView2.GetRowCellDisplayText(Row, "Valor Banco Dados")) - CDbl2(Me.GridView2.GetRowCellDisplayText(Row, "Valor Apurado")))

            CalculaDiferenca = True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Posts the chosen account at once, so the row holds it even if the user never leaves the
    ''' cell. This matters when Enter then starts finalizing.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryConta.EditValueChanged
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter on the last row's account lookup runs the same finalizing chain as the close-menu
    ''' button; on other rows Enter does nothing here.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryConta.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                If GridView2.FocusedRowHandle = GridView2.RowCount - 1 Then
                    FinalizaFrm()
                    Exit Sub
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The menu item and btAddPgto both go through AddPagamentoGrade.
    ''' </summary>
    Private Sub PbMenuAddFormaPgto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuAddFormaPgto.Click
        Try
            AddPagamentoGrade()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btAddPgto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddPgto.Click
        Try
            AddPagamentoGrade()
        Catch ex As Exception

        End Try
    End Sub


End Class
