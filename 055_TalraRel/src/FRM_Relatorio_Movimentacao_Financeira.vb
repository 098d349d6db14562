' Builds an on-screen account-movement report for one store and one bank account over a date
' range, then lets the user print or export it. On load the grid columns are created, the store
' combo is filled and its first entry selected, and that store's accounts are loaded, because both
' the account list and the agency/limit lookup take the selected store as a parameter. Filtrar
' queries the cash-book rows, rebuilds the DataTable held in DS_2 and Table, adds opening-balance,
' totals, current-balance and limit rows, and binds the result to GridControl1. Committing a new
' account, or a new store whose accounts reload, clears the account fields and unbinds the grid
' until Filtrar runs again. The print, export and column-toggle handlers act on whatever GridView2
' currently shows.
Imports Microsoft.VisualBasic.DateAndTime

Public Class FRM_Relatorio_Movimentacao_Financeira

    Private PodeFechar As Boolean
    ''''''''TABELA''''''''''''
    Dim DS_2 As New DataSet
    Dim Table As New DataTable
    Public IndexLojaSelect, IndexContaSelect As Integer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Prepares the form and returns False when the grid columns fail, the store combo fails or an
    ''' exception is caught, which makes the Load handler close the form. The order matters: columns
    ''' first, then the store list, then that store's accounts, then the agency fields of the first
    ''' account.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            Me.Cursor = Cursors.WaitCursor
            UsarCLS.FormularioProgramaErro = "Relatorio Movimentacao Financeira"
            UsarCLS.ExeProgramaErro = "Mister Chef Principal"
            LimpaCampos()
            ' The date editors stay disabled until the store combo has loaded; if loading stops
            ' before that, the form closes anyway.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' Both dates default to today, so a first Filtrar covers just the current day, from
            ' 00:00:00 to 23:59:59.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

            If CriaTodasColunas() = False Then
                Return False
            End If

            If CarregaComboLojas(cbLoja, False) = False Then Return False

            ' Without the multi-store licence only the panel is hidden. The store combo is still
            ' filled and its first entry selected, because the account query and the report query
            ' both read cbLoja.SelectedValue.
            If Licenca_Multilojas = False Then OPanel_Loja.Visible = False
            If cbLoja.Items.Count > 0 Then cbLoja.SelectedIndex = 0
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' The account list depends on the selected store, so this call must come after cbLoja
            ' has a selection.
            If PreencheComboBox(cbConta, "Execute " & _
                                 "Seleciona_Contas_Deposito " & _
                                 Formata_Numerico_Dados(cbLoja.SelectedValue), "Nome Conta", "Código Conta") = False Then
                ' A failed account load still returns True, so the form stays open with no account
                ' selected, and with the normal cursor.
                Me.Cursor = Cursors.Default
                Return True
            End If

            ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the
            ' agency, account and limit fields of the first account are loaded here explicitly.
            If cbConta.Items.Count > 0 Then
                cbConta.SelectedIndex = 0
                CarregaAgenciaConta()
            End If

            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Empties the three text boxes that CarregaAgenciaConta fills; any error is swallowed so that
    ''' callers go on.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            Me.txtAgencia.Text = ""
            Me.txtContaCorrente.Text = ""
            Me.txtLimite.Text = ""
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs only when the user commits a new store. It reloads that store's accounts, and if the
    ''' reload fails it leaves before clearing anything, so the old account fields and grid stay as
    ''' they were. Otherwise it clears the fields and unbinds the grid, whose rows belong to the
    ''' previous store, then selects and loads the first account.
    ''' </summary>
    Private Sub cbLoja_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLoja.SelectionChangeCommitted
        Try
            If PreencheComboBox(cbConta, "Execute Seleciona_Contas_Deposito " & Formata_Numerico_Dados(cbLoja.SelectedValue), "Nome Conta", "Código Conta") = False Then
                Exit Sub
            End If

            LimpaCampos()
            GridControl1.DataSource = Nothing

            If cbConta.Items.Count > 0 Then
                cbConta.SelectedIndex = 0
                CarregaAgenciaConta()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the user commits a new account. It clears the fields and the grid, then reloads
    ''' agency, account number and limit for the new account; the grid stays empty until Filtrar
    ''' runs again.
    ''' </summary>
    Private Sub cbConta_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbConta.SelectionChangeCommitted
        Try
            LimpaCampos()
            GridControl1.DataSource = Nothing
            CarregaAgenciaConta()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs the Seleciona_Agencia_Conta procedure with the account value and then the store value,
    ''' separated by a comma. It returns True only after all three text boxes are filled.
    ''' </summary>
    Private Function CarregaAgenciaConta() As Boolean
        CarregaAgenciaConta = False
        UsarCLS.RotinaErro = "CarregaAgenciaConta"
        Try
            Dim Comando As String

            Comando = "Execute Seleciona_Agencia_Conta "
            Comando = Comando & Formata_Numerico_Dados(cbConta.SelectedValue)
            Comando = Comando & "," & Formata_Numerico_Dados(cbLoja.SelectedValue)

            ' ProcuraCampoBD5 is asked for three named fields, with the two trailing names left
            ' empty. Its results are read back from Retorno1 to Retorno3 in the same order. On
            ' failure the text boxes keep what LimpaCampos left in them.
            If UsarCLS.ProcuraCampoBD5("Agencia", "Conta Corrente", "Limite", "", "", UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB) = False Then
                Return False
            End If

            Me.txtAgencia.Text = UsarCLS.Retorno1
            Me.txtContaCorrente.Text = UsarCLS.Retorno2
            ' The limit is shown with two decimals. Filtrar later reads it back from this text box
            ' through CDblMister for the LIMITE and SALDO + LIMITE rows, so the display format
            ' must stay convertible back to a number.
            Me.txtLimite.Text = FormatNumber(CDblMister(UsarCLS.Retorno3), 2)

            CarregaAgenciaConta = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Adds ten columns to GridView2 in display order and stops at the first that fails, returning
    ''' False, which closes the form. Each first argument becomes the column's FieldName and must
    ''' match a column name that Filtrar adds to Table, or that grid column stays empty. The
    ''' check-box toggles at the end of the class also find the Cheque, Fornecedor and Número
    ''' Documento columns by these field names. Controle and Compensado cannot be grouped; the rest
    ''' can.
    ''' </summary>
    Private Function CriaTodasColunas() As Boolean
        CriaTodasColunas = False
        UsarCLS.RotinaErro = "CarregaAgenciaConta"
        Try
            If CriaColunaGrid("Controle", "Col_Cotrole", "Controle", DevExpress.Utils.HorzAlignment.Near, _
                         DevExpress.Utils.HorzAlignment.Near, True, True, DevExpress.Utils.DefaultBoolean.[False], _
                         False, False, True, DevExpress.Utils.DefaultBoolean.[False], _
                         DevExpress.Utils.FormatType.None, "", 60, -1, DevExpress.Data.SummaryItemType.None) = False Then
                Return False
            End If

            If CriaColunaGrid("Compensado", "Col_Compensado", "Cp", DevExpress.Utils.HorzAlignment.Center, _
                         DevExpress.Utils.HorzAlignment.Center, True, True, DevExpress.Utils.DefaultBoolean.[False], _
                         False, False, True, DevExpress.Utils.DefaultBoolean.[False], _
                         DevExpress.Utils.FormatType.None, "", 40, -1, DevExpress.Data.SummaryItemType.None) = False Then
                Return False
            End If

            If CriaColunaGrid("Data Lançamento", "Col_DtLancamento", "Data Lcto", DevExpress.Utils.HorzAlignment.Center, _
                         DevExpress.Utils.HorzAlignment.Center, True, True, DevExpress.Utils.DefaultBoolean.[False], _
                         False, False, True, DevExpress.Utils.DefaultBoolean.[True], _
                         DevExpress.Utils.FormatType.None, "", 65, -1, DevExpress.Data.SummaryItemType.None) = False Then
                Return False
            End If

            If CriaColunaGrid("Cheque", "Col_Cheque", "Cheque", DevExpress.Utils.HorzAlignment.Near, _
                         DevExpress.Utils.HorzAlignment.Near, True, True, DevExpress.Utils.DefaultBoolean.[False], _
                         False, False, True, DevExpress.Utils.DefaultBoolean.[True], _
                         DevExpress.Utils.FormatType.None, "", 65, -1, DevExpress.Data.SummaryItemType.None) = False Then
                Return False
            End If

            If CriaColunaGrid("Fornecedor", "Col_Fornecedor", "Fornecedor", DevExpress.Utils.HorzAlignment.Near, _
                         DevExpress.Utils.HorzAlignment.Near, True, True, DevExpress.Utils.DefaultBoolean.[False], _
                         False, False, True, DevExpress.Utils.DefaultBoolean.[True], _
                         DevExpress.Utils.FormatType.None, "", 100, -1, DevExpress.Data.SummaryItemType.None) = False Then
                Return False
            End If

            If CriaColunaGrid("Número Documento", "Col_Documento", "Documento", DevExpress.Utils.HorzAlignment.Near, _
                         DevExpress.Utils.HorzAlignment.Near, True, True, DevExpress.Utils.DefaultBoolean.[False], _
                         False, False, True, DevExpress.Utils.DefaultBoolean.[True], _
                         DevExpress.Utils.FormatType.None, "", 75, -1, DevExpress.Data.SummaryItemType.None) = False Then
                Return False
            End If

            If CriaColunaGrid("Histórico1", "Col_Historico1", "Histórico", DevExpress.Utils.HorzAlignment.Near, _
                         DevExpress.Utils.HorzAlignment.Near, True, True, DevExpress.Utils.DefaultBoolean.[False], _
                         False, False, True, DevExpress.Utils.DefaultBoolean.[True], _
                         DevExpress.Utils.FormatType.None, "", 165, -1, DevExpress.Data.SummaryItemType.None) = False Then
                Return False
            End If

            ' The three money columns are right-aligned with numeric format n2. Their summaries
            ' are off, because Filtrar adds totals and balances as ordinary rows instead.
            If CriaColunaGrid("Entrada", "Col_Entrada", "Entrada", DevExpress.Utils.HorzAlignment.Far, _
                         DevExpress.Utils.HorzAlignment.Far, True, True, DevExpress.Utils.DefaultBoolean.[False], _
                         False, False, True, DevExpress.Utils.DefaultBoolean.[True], _
                         DevExpress.Utils.FormatType.Numeric, "n2", 56, -1, DevExpress.Data.SummaryItemType.None) = False Then
                Return False
            End If

            If CriaColunaGrid("Saida", "Col_Saida", "Saida", DevExpress.Utils.HorzAlignment.Far, _
                         DevExpress.Utils.HorzAlignment.Far, True, True, DevExpress.Utils.DefaultBoolean.[False], _
                         False, False, True, DevExpress.Utils.DefaultBoolean.[True], _
                         DevExpress.Utils.FormatType.Numeric, "n2", 56, -1, DevExpress.Data.SummaryItemType.None) = False Then
                Return False
            End If

            If CriaColunaGrid("Saldo", "Col_Saldo", "Saldo", DevExpress.Utils.HorzAlignment.Far, _
                         DevExpress.Utils.HorzAlignment.Far, True, True, DevExpress.Utils.DefaultBoolean.[False], _
                         False, False, True, DevExpress.Utils.DefaultBoolean.[True], _
                         DevExpress.Utils.FormatType.Numeric, "n2", 60, -1, DevExpress.Data.SummaryItemType.None) = False Then
                Return False
            End If

            CriaTodasColunas = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks the period and both selections, queries the cash book and rebuilds the grid source.
    ''' The code treats the Saldo read for a row as the balance before that row, so each row
    ''' displays the Saldo of the row after it, and only the last row computes its own closing
    ''' balance. Worked case: row A has Saldo 100, Entrada 50, Saida 0 and row B has Saldo 150,
    ''' Entrada 0, Saida 30. The grid shows SALDO ANTERIOR 100, A with 150, B with 150 + 0 − 30 =
    ''' 120, and SALDO ATUAL 120.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Try
            ' These early exits happen inside the Try, so the Finally block still runs and resets
            ' the cursor and PbAguarde.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If
            If cbConta.SelectedValue = Nothing Then
                MontaMsgBox("Seleciona uma conta!", 2, UsarCLS.paf_nome)
                cbConta.Focus()
                Exit Function
            End If
            If cbLoja.SelectedValue = Nothing Then
                MontaMsgBox("Selecione uma Loja!", 2, UsarCLS.paf_nome)
                cbConta.Focus()
                Exit Function
            End If

            Dim Comando As String
            Dim DadosInicio, DadosFim As String

            ' DoEvents lets the wait cursor and PbAguarde paint before the query holds the UI
            ' thread.
            Me.Cursor = Cursors.WaitCursor
            PbAguarde.Visible = True
            Application.DoEvents()
            ' A fresh DataSet and DataTable are built on each run, and the grid is unbound first,
            ' so no rows or columns from an earlier filter carry over.
            DS_2 = New DataSet
            Table = New DataTable
            GridControl1.DataSource = Nothing
            Dim Dt As New DataSet

            ' The start date gets 00:00:00 and the end date 23:59:59 so that BETWEEN covers both
            ' whole days; the same date in both boxes selects that single day.
            DadosInicio = Formata_DataHora_Dados_ST(txtDataInicio.Text & " 00:00:00")
            DadosFim = Formata_DataHora_Dados_ST(txtDataFim.Text & " 23:59:59")
            Comando = "SELECT Compensado, Controle, [Data Lançamento], Cheque, Fornecedor, [Número Documento], Histórico1, Entrada, Saida, Saldo "
            Comando = Comando & "FROM [Livro Caixa] WHERE [Data Lançamento] BETWEEN (" & DadosInicio & ") AND (" & DadosFim & ") "
            Comando = Comando & "AND [Código Conta] = " & Formata_Numerico_Dados(cbConta.SelectedValue) & " "
            ' Rows marked as deleted are left out. Ordering by Controle matters, because the
            ' balance logic below takes each displayed balance from the row after it in this
            ' order.
            Comando = Comando & "AND [Loja] = " & cbLoja.SelectedValue & " AND [Deletado] = 0 ORDER BY [Controle]"
            Dt = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)
            Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Comando)
            ' These names must match both the query's fields and the grid FieldNames from
            ' CriaTodasColunas. The type codes are 1 Decimal, 2 String, 3 Boolean and 4 DateTime.
            ' The table is attached to DS_2 only once every column exists.
            AddColunaDataSet("Controle", 1)
            AddColunaDataSet("Compensado", 3)
            AddColunaDataSet("Data Lançamento", 4)
            AddColunaDataSet("Cheque", 2)
            AddColunaDataSet("Fornecedor", 2)
            AddColunaDataSet("Número Documento", 2)
            AddColunaDataSet("Histórico1", 2)

            AddColunaDataSet("Entrada", 1)
            AddColunaDataSet("Saida", 1)
            AddColunaDataSet("Saldo", 1)
            '=====================================================================================================Adiciona TABELA NO DATASET  
            DS_2.Tables.Add(Table)

            ' TotalEntrada and TotalSaida start as Nothing and are summed row by row. Valor ends
            ' up holding the balance computed for the last row, which becomes SALDO ATUAL.
            Dim TotalEntrada, TotalSaida, Valor As String

            For i As Integer = 0 To Dt.Tables(0).Rows.Count - 1
                ' Rows without a Controle value are skipped: they add nothing to the totals and
                ' produce no grid line.
                If IsDBNull(Dt.Tables(0).Rows(i).Item("Controle")) = False Then
                    '=================================================================================Inicia Tabela
                    TotalEntrada = TotalEntrada + CDblMister(Dt.Tables(0).Rows(i).Item("Entrada"))
                    TotalSaida = TotalSaida + CDblMister(Dt.Tables(0).Rows(i).Item("Saida"))
                    ' With exactly one row there is no next row to take a balance from. Its
                    ' balance is computed directly as Saldo + Entrada − Saida and placed after the
                    ' opening-balance line and a blank separator.
                    If Dt.Tables(0).Rows.Count = 1 Then
                        '================================================SALDO ANTERIOR================================================
                        AddLinhaDataSet_2("SALDO ANTERIOR", Dt.Tables(0).Rows(i).Item("Saldo"))
                        AddLinhaDataSet_4("")
                        '================================================DADOS DA GRADE================================================
                        Valor = CDblMister(Dt.Tables(0).Rows(i).Item("Saldo")) + CDblMister(Dt.Tables(0).Rows(i).Item("Entrada")) - CDblMister(Dt.Tables(0).Rows(i).Item("Saida"))
                        AddLinhaDataSet(Dt.Tables(0).Rows(i).Item("Controle"), Dt.Tables(0).Rows(i).Item("Compensado"), Dt.Tables(0).Rows(i).Item("Data Lançamento"), Dt.Tables(0).Rows(i).Item("Cheque"), Dt.Tables(0).Rows(i).Item("Fornecedor"), Dt.Tables(0).Rows(i).Item("Número Documento"), Dt.Tables(0).Rows(i).Item("Histórico1"), Dt.Tables(0).Rows(i).Item("Entrada"), Dt.Tables(0).Rows(i).Item("Saida"), Valor)
                        '================================================DADOS DA GRADE================================================
                    Else
                        ' With several rows the position picks the case. Index 0 also writes the
                        ' opening balance first, the last index computes its own closing balance,
                        ' and every other index shows the next row's Saldo.
                        Select Case i
                            Case 0
                                '================================================SALDO ANTERIOR================================================
                                AddLinhaDataSet_2("SALDO ANTERIOR", Dt.Tables(0).Rows(i).Item("Saldo"))
                                AddLinhaDataSet_4("")
                                '================================================DADOS DA GRADE================================================
                                AddLinhaDataSet(Dt.Tables(0).Rows(i).Item("Controle"), Dt.Tables(0).Rows(i).Item("Compensado"), Dt.Tables(0).Rows(i).Item("Data Lançamento"), Dt.Tables(0).Rows(i).Item("Cheque"), Dt.Tables(0).Rows(i).Item("Fornecedor"), Dt.Tables(0).Rows(i).Item("Número Documento"), Dt.Tables(0).Rows(i).Item("Histórico1"), Dt.Tables(0).Rows(i).Item("Entrada"), Dt.Tables(0).Rows(i).Item("Saida"), Dt.Tables(0).Rows(i + 1).Item("Saldo"))
                            ' Valor is assigned only here and in the single-row branch, so the
                            ' SALDO ATUAL written after the loop is the last row's computed
                            ' balance.
                            Case Dt.Tables(0).Rows.Count - 1
                                'Last Item
                                Valor = CDblMister(Dt.Tables(0).Rows(i).Item("Saldo")) + CDblMister(Dt.Tables(0).Rows(i).Item("Entrada")) - CDblMister(Dt.Tables(0).Rows(i).Item("Saida"))
                                '================================================DADOS DA GRADE================================================
                                AddLinhaDataSet(Dt.Tables(0).Rows(i).Item("Controle"), Dt.Tables(0).Rows(i).Item("Compensado"), Dt.Tables(0).Rows(i).Item("Data Lançamento"), Dt.Tables(0).Rows(i).Item("Cheque"), Dt.Tables(0).Rows(i).Item("Fornecedor"), Dt.Tables(0).Rows(i).Item("Número Documento"), Dt.Tables(0).Rows(i).Item("Histórico1"), Dt.Tables(0).Rows(i).Item("Entrada"), Dt.Tables(0).Rows(i).Item("Saida"), Valor)

                            Case Else
                                '================================================DADOS DA GRADE================================================
                                AddLinhaDataSet(Dt.Tables(0).Rows(i).Item("Controle"), Dt.Tables(0).Rows(i).Item("Compensado"), Dt.Tables(0).Rows(i).Item("Data Lançamento"), Dt.Tables(0).Rows(i).Item("Cheque"), Dt.Tables(0).Rows(i).Item("Fornecedor"), Dt.Tables(0).Rows(i).Item("Número Documento"), Dt.Tables(0).Rows(i).Item("Histórico1"), Dt.Tables(0).Rows(i).Item("Entrada"), Dt.Tables(0).Rows(i).Item("Saida"), Dt.Tables(0).Rows(i + 1).Item("Saldo"))
                        End Select

                    End If

                End If

            Next
            ' The summary block is added only when the query returned rows. It is a blank line,
            ' the Entrada and Saida totals, another blank line, then the current balance, the
            ' limit taken from txtLimite, and their sum. For example, a balance of 120 with a
            ' limit of 500 gives SALDO + LIMITE 620.
            If Dt.Tables(0).Rows.Count > 0 Then
                AddLinhaDataSet_4("")
                AddLinhaDataSet_3("TOTAIS", TotalEntrada, TotalSaida)
                AddLinhaDataSet_4("")
                AddLinhaDataSet_2("SALDO ATUAL", Valor)
                AddLinhaDataSet_2("LIMITE", CDblMister(txtLimite.Text))
                AddLinhaDataSet_2("SALDO + LIMITE", CDblMister(Valor) + CDblMister(txtLimite.Text))
            End If
            GridControl1.DataSource = DS_2.Tables(0)
            ConditionsAdjustment()
            ' DataRowCount can be zero here only when the query returned no rows, because any
            ' returned row also brings the summary block.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                txtDataInicio.Focus()
            End If

            Filtrar = True
            Exit Function
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False
            Application.DoEvents()
        End Try

    End Function
    ''' <summary>
    ''' Adds a column of the given type code to Table; any code other than 1 to 4 leaves the
    ''' DataColumn's default type, String. A duplicate name throws, the error is reported by the
    ''' catch, and False is returned.
    ''' </summary>
    Private Function AddColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AddColunaDataSet = False
        UsarCLS.RotinaErro = ""
        Try
            Dim ColunaDataSet As New DataColumn
            ColunaDataSet.ColumnName = Coluna
            Select Case Tipo
                Case 1 'Decimal
                    ColunaDataSet.DataType = System.Type.GetType("System.Decimal")
                Case 2 'Texto
                    ColunaDataSet.DataType = System.Type.GetType("System.String")
                Case 3
                    ColunaDataSet.DataType = System.Type.GetType("System.Boolean")
                Case 4 'Data
                    ColunaDataSet.DataType = System.Type.GetType("System.DateTime")
            End Select
            Table.Columns.Add(ColunaDataSet)
            AddColunaDataSet = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Appends one detail row to DS_2.Tables(0). Compensado arrives as Boolean and every other
    ''' value as a string, and the DataRow converts each value to its column's type on assignment.
    ''' </summary>
    Private Function AddLinhaDataSet(ByVal Controle As String, ByVal Compensado As Boolean, ByVal Lancamento As String, ByVal Cheque As String, ByVal Fornecedor As String, ByVal Documento As String, ByVal Historico1 As String, ByVal Entrada As String, ByVal Saida As String, ByVal Saldo As String) As Boolean
        AddLinhaDataSet = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "_AdicionaItemLista"
        Try
            Dim NovaLinha As DataRow

            NovaLinha = DS_2.Tables(0).NewRow

            NovaLinha.Item("Controle") = Controle
            NovaLinha.Item("Compensado") = Compensado
            NovaLinha.Item("Data Lançamento") = Lancamento
            NovaLinha.Item("Cheque") = Cheque
            NovaLinha.Item("Fornecedor") = Fornecedor
            NovaLinha.Item("Número Documento") = Documento
            NovaLinha.Item("Histórico1") = Historico1
            NovaLinha.Item("Entrada") = Entrada
            NovaLinha.Item("Saida") = Saida
            NovaLinha.Item("Saldo") = Saldo

            DS_2.Tables(0).Rows.Add(NovaLinha)
            AddLinhaDataSet = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Appends a labelled balance line: the text goes in Histórico1 and the amount in Saldo, and
    ''' Compensado is set to False so that Boolean column holds a value rather than DBNull. Every
    ''' other column stays DBNull. The label text is what ConditionsAdjustment matches to bold the
    ''' row.
    ''' </summary>
    Private Function AddLinhaDataSet_2(ByVal Historico1 As String, ByVal Saldo As String) As Boolean
        AddLinhaDataSet_2 = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "_AdicionaItemLista"
        Try
            Dim NovaLinha As DataRow

            NovaLinha = DS_2.Tables(0).NewRow

            NovaLinha.Item("Compensado") = False
            NovaLinha.Item("Histórico1") = Historico1
            NovaLinha.Item("Saldo") = Saldo

            DS_2.Tables(0).Rows.Add(NovaLinha)
            AddLinhaDataSet_2 = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Appends the totals line with its label in Histórico1 and the two sums in Entrada and Saida;
    ''' Saldo and the remaining columns stay DBNull.
    ''' </summary>
    Private Function AddLinhaDataSet_3(ByVal Texto As String, ByVal Entrada As String, ByVal Saida As String) As Boolean
        AddLinhaDataSet_3 = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "AddLinhaDataSet_3"
        Try
            Dim NovaLinha As DataRow

            NovaLinha = DS_2.Tables(0).NewRow


            NovaLinha.Item("Compensado") = False
            NovaLinha.Item("Histórico1") = Texto
            NovaLinha.Item("Entrada") = Entrada
            NovaLinha.Item("Saida") = Saida

            DS_2.Tables(0).Rows.Add(NovaLinha)
            AddLinhaDataSet_3 = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Appends a separator line where only Histórico1 and Compensado are set; every call in Filtrar
    ''' passes an empty text.
    ''' </summary>
    Private Function AddLinhaDataSet_4(ByVal Texto As String) As Boolean
        AddLinhaDataSet_4 = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "AddLinhaDataSet_4"
        Try
            Dim NovaLinha As DataRow

            NovaLinha = DS_2.Tables(0).NewRow

            NovaLinha.Item("Compensado") = False
            NovaLinha.Item("Histórico1") = Texto

            DS_2.Tables(0).Rows.Add(NovaLinha)
            AddLinhaDataSet_4 = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Bolds the whole row, through ApplyToRow, wherever Histórico1 equals one of four summary
    ''' labels written by Filtrar. The match is exact, so renaming a label in Filtrar needs the same
    ''' change here. TOTAIS and the blank lines get no condition and keep the normal font.
    ''' </summary>
    Private Sub ConditionsAdjustment()
        Try
            Dim Condicao As New DevExpress.XtraGrid.StyleFormatCondition
            Condicao = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Equal, GridView2.Columns("Histórico1"), "SALDO ANTERIOR", "SALDO ANTERIOR")
            Condicao.Appearance.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Condicao.ApplyToRow = True
            GridView2.FormatConditions.Add(Condicao)

            Condicao = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Equal, GridView2.Columns("Histórico1"), "SALDO ATUAL", "SALDO ATUAL")
            Condicao.Appearance.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Condicao.ApplyToRow = True
            GridView2.FormatConditions.Add(Condicao)

            Condicao = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Equal, GridView2.Columns("Histórico1"), "LIMITE", "LIMITE")
            Condicao.Appearance.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Condicao.ApplyToRow = True
            GridView2.FormatConditions.Add(Condicao)

            Condicao = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Equal, GridView2.Columns("Histórico1"), "SALDO + LIMITE", "SALDO + LIMITE")
            Condicao.Appearance.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Condicao.ApplyToRow = True
            GridView2.FormatConditions.Add(Condicao)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The exit button closes the form through FechaTela, the same path the Escape key takes.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Key code 27 is Escape, which closes the form through FechaTela.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case 27 'ESC
                    FechaTela()
                    e.Handled = False
                    Exit Sub
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears the account fields before closing; any error during close is swallowed.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs PageLoad once when the form loads and closes the form at once if it returns False.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' After any grouping change all groups are expanded, so the rows stay visible without opening
    ''' each group by hand.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Filtrar reports its own errors, and its return value is not used here.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the first repaint only and sends focus to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            RemoveHandler MyBase.Paint, AddressOf FRM_RelatorioFaturamento_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Adds one column to GridView2 from the given settings. Campo is the data field, also used by
    ''' the summary item, Coluna is the column's Name, and Tamanho is its width. A GroupIndex of −1
    ''' leaves the column ungrouped. The summary format is n2 for every column, but with
    ''' SummaryItemType.None, which every call here passes, no summary is shown. Visibility copies
    ''' the form's Visible value at the moment the column is created.
    ''' </summary>
    Private Function CriaColunaGrid(ByVal Campo As String, ByVal Coluna As String, ByVal Caption As String, _
            ByVal HAlignmentCell As DevExpress.Utils.HorzAlignment, ByVal HAlignmentHeader As DevExpress.Utils.HorzAlignment, _
            ByVal ReadyyOnly As Boolean, ByVal AllowMove As Boolean, ByVal AllowSort As DevExpress.Utils.DefaultBoolean, _
            ByVal AllowEdit As Boolean, ByVal AllowFocus As Boolean, ByVal AllowFilter As Boolean, _
            ByVal AllowGroup As DevExpress.Utils.DefaultBoolean, ByVal FormatType As DevExpress.Utils.FormatType, _
            ByVal FormatString As String, ByVal Tamanho As Integer, ByVal GroupIndex As Integer, _
            ByVal SummaryType As DevExpress.Data.SummaryItemType) As Boolean
        CriaColunaGrid = False
        UsarCLS.RotinaErro = "CriaColunaGrid"
        Try
            Dim Coluna_Grid As DevExpress.XtraGrid.Columns.GridColumn
            Coluna_Grid = GridView2.Columns.Add
            Coluna_Grid.FieldName = Campo
            Coluna_Grid.Name = Coluna
            Coluna_Grid.Caption = Caption
            Coluna_Grid.AppearanceCell.Options.UseTextOptions = True
            Coluna_Grid.AppearanceCell.TextOptions.HAlignment = HAlignmentCell
            Coluna_Grid.AppearanceHeader.Options.UseTextOptions = True
            Coluna_Grid.AppearanceHeader.TextOptions.HAlignment = HAlignmentHeader
            Coluna_Grid.OptionsColumn.ReadOnly = ReadyyOnly
            Coluna_Grid.OptionsColumn.AllowMove = AllowMove
            Coluna_Grid.OptionsColumn.AllowSort = AllowSort
            Coluna_Grid.OptionsColumn.AllowEdit = AllowEdit
            Coluna_Grid.OptionsColumn.AllowFocus = AllowFocus
            Coluna_Grid.OptionsFilter.AllowFilter = AllowFilter
            Coluna_Grid.OptionsColumn.AllowGroup = AllowGroup
            Coluna_Grid.DisplayFormat.FormatType = FormatType
            Coluna_Grid.DisplayFormat.FormatString = FormatString
            Coluna_Grid.GroupIndex = GroupIndex
            Coluna_Grid.Width = Tamanho
            Coluna_Grid.Visible = Me.Visible
            Coluna_Grid.SummaryItem.SummaryType = SummaryType
            Coluna_Grid.SummaryItem.FieldName = Campo
            Coluna_Grid.SummaryItem.DisplayFormat = "{0:n2}"
            CriaColunaGrid = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuImprime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            ImprimeFaturamento(False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With Impresso False, as the menu passes, a preview opens. With True, the print dialog opens
    ''' when ImpressoraEscolhida is set, and a preview otherwise. The title and the two dates go
    ''' into shared variables before CreateDocument, which raises the page-header event handled
    ''' below.
    ''' </summary>
    Private Sub ImprimeFaturamento(ByVal Impresso As Boolean)
        Try
            ' The summary rows count toward DataRowCount, so this check blocks only when no filter
            ' result is bound.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados na lista!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' A new PrintingSystem is created for each call and disposed together with the link
            ' once the dialog closes.
            Dim link1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            link1.Component = GridControl1
            TituloRelatorio = "Movimentação Financeira - Conta: " & cbConta.Text & " - Loja: " & cbLoja.Text
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler link1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim pageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] and [Pages #] are filled with the page number and the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Far
            Dim pageHeaderFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)

            Figura = PictureBox1.Image
            link1.PageHeaderFooter = pageHeaderFooter

            link1.Margins.Bottom = 70
            link1.Margins.Top = 110
            link1.Margins.Left = 10
            link1.Margins.Right = 10

            link1.Landscape = True
            link1.PrintingSystem.ShowMarginsWarning = False
            link1.CreateDocument()
            If Impresso = True Then
                If ImpressoraEscolhida = "" Then
                    link1.ShowPreviewDialog()
                Else
                    link1.PrintDlg()
                End If
            Else
                link1.ShowPreviewDialog()
            End If
            link1.PrintingSystem.Dispose()
            link1.Dispose()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Refuses an empty grid, then passes a fixed folder, a default file name and a file-type
    ''' filter to the export helper.
    ''' </summary>
    Private Sub PbMenuExportarExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados na lista para exportação!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' The Excel export receives GridControl1, while the TXT and HTML exports receive
            ' GridView2.
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "MovimentacaoFinanceira.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados na lista para exportação!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "MovimentacaoFinanceira.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados na lista para exportação!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "MovimentacaoFinanceira.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbConta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbConta.SelectedIndexChanged

    End Sub

    Private Sub cbLoja_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLoja.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Changing the check box shows or hides the Cheque column through ClickCheque.
    ''' </summary>
    Private Sub chkColunaCheque_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkColunaCheque.CheckedChanged
        Try
            ClickCheque()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The column is found by its field name from CriaTodasColunas, and its Visible value simply
    ''' follows Checked.
    ''' </summary>
    Private Sub ClickCheque()
        Try
            If chkColunaCheque.Checked = False Then
                GridView2.Columns("Cheque").Visible = False
            Else
                GridView2.Columns("Cheque").Visible = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Changing the check box shows or hides the Fornecedor column through ClickFornecedor.
    ''' </summary>
    Private Sub chkColunaFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkColunaFornecedor.CheckedChanged
        Try
            ClickFornecedor()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ClickFornecedor()
        Try
            If chkColunaFornecedor.Checked = False Then
                GridView2.Columns("Fornecedor").Visible = False
            Else
                GridView2.Columns("Fornecedor").Visible = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Changing the check box shows or hides the Número Documento column through ClickDocumento.
    ''' </summary>
    Private Sub chkColunaDocumento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkColunaDocumento.CheckedChanged
        Try
            ClickDocumento()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The lookup uses the field name "Número Documento", not the caption "Documento" shown in the
    ''' grid header.
    ''' </summary>
    Private Sub ClickDocumento()
        Try
            If chkColunaDocumento.Checked = False Then
                GridView2.Columns("Número Documento").Visible = False
            Else
                GridView2.Columns("Número Documento").Visible = True
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
