' Builds an on-screen account-movement report. The user picks a store, a bank account and a date
' range, and Filtrar reads the undeleted entries of that account from [Livro Caixa]. It rebuilds
' them into a fresh DataTable with a balance per entry and labelled summary rows, then binds that
' table to GridView2. On load, PageLoad creates the grid columns, fills the store combo, then the
' account combo for that store, and CarregaAgenciaConta fills the agency, account number and
' limit; changing the store or account repeats that chain and clears the grid. The grid column
' FieldNames, the DataTable column names and the summary labels styled by ConditionsAdjustment
' must stay in step, and the built grid is the source for the preview and for Excel, HTML and text
' export.
Imports ClassesMisterChefNet

#Region " Imports Mister "
Imports System.Drawing.Printing
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports System
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.LookAndFeel
Imports ClassesMisterChefNet.FuncoesDados
Imports EmissorEletronico
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
#End Region

Public Class FRM_Relatorio_Movimentacao_Financeira
    Inherits DevExpress.XtraEditors.XtraForm
    Dim PodeFechar As Boolean ' variavel que diz se o formlario pode ser fechado '
    ''' <summary>
    ''' Read and set only by the Paint handler, so the start date gets focus just once per form
    ''' instance.
    ''' </summary>
    Dim FocoInicialFeito As Boolean

    ''' <summary>
    ''' DS_2 and Table are replaced on every Filtrar. Table is attached as DS_2.Tables(0), which
    ''' every AddLinhaDataSet helper writes to, so its columns must be added and the table attached
    ''' before any row is added.
    ''' </summary>
    Dim DS_2 As New DataSet
    Dim Table As New DataTable

    Public IndexLojaSelect As Integer
    Public IndexContaSelect As Integer

#Region " Funções Privadas"

    ''' <summary>
    ''' Prepares the form in a fixed order: clears the account boxes, sets both dates to today,
    ''' creates the grid columns, fills the store combo, then fills the account combo for the
    ''' selected store and loads the first account's details. It returns False when the columns or
    ''' store list can't be made, or when an exception is caught, because the function then ends
    ''' with its default False; the Load handler then closes the form. A failed account list still
    ''' returns True, so the form opens with no account.
    ''' </summary>
    Private Function PageLoad() As Boolean

        Try

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Movimentacao Financeira"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            'Limpa os campos '
            LimpaCampos()
            ' The date editors stay disabled while the combos are filled and are enabled again
            ' only on the path that gets past both setup checks.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' The short date text is converted back to a date, so both editors start at today with
            ' no time part; Filtrar later appends 00:00:00 and 23:59:59.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

            If Not CriaTodasColunas() Then Return False
            If Not FuncoesDados.CarregaComboLojas(cbLoja, False) Then Return False

            ' Without the multi-store license the store panel is hidden, and Filtrar then ignores
            ' the combo and uses ComCLS.ConfigLojaPadrao.
            If Not Licenca_Multilojas Then
                OPanel_Loja.Visible = False
            End If

            If cbLoja.Items.Count > 0 Then cbLoja.SelectedIndex = 0

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            'Se não achar, carega todos '
            Dim Loja As Integer = 0

            ' Falls back to the default store when nothing is selected, for example when the store
            ' list came back empty, so an account list can still be requested.
            Loja = IIf(cbLoja.SelectedValue Is Nothing, ComCLS.ConfigLojaPadrao, FuncoesDados.Formata_Numerico_Dados(cbLoja.SelectedValue))

            ' The stored procedure gets the store code and fills cbConta with "Nome Conta" as the
            ' shown text and "Código Conta" as the value that later calls read from SelectedValue.
            If Not PreencheComboBox(cbConta, "Execute Seleciona_Contas_Deposito " & FuncoesDados.Formata_Numerico_Dados(Loja), "Nome Conta", "Código Conta") Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Return True
            End If

            ' The first account is chosen and its agency, number and limit are loaded only when
            ' the store has at least one account.
            If cbConta.Items.Count > 0 Then
                cbConta.SelectedIndex = 0
                CarregaAgenciaConta()
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Empties the three account detail boxes until CarregaAgenciaConta fills them again; errors
    ''' are ignored.
    ''' </summary>
    Private Sub LimpaCampos()

        Try
            txtAgencia.Text = ""
            txtContaCorrente.Text = ""
            txtLimite.Text = ""
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs only on a committed user choice, not when code sets SelectedIndex, so PageLoad's own
    ''' selections don't trigger it. It reloads the accounts of the new store. If that load fails,
    ''' it returns before clearing, which leaves the old fields and grid in place. Otherwise the
    ''' grid is unbound, because its rows belong to the previous store.
    ''' </summary>
    Private Sub cbLoja_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLoja.SelectionChangeCommitted

        Try

            'Se não achar, carega todos '

            If Not PreencheComboBox(cbConta, "Execute Seleciona_Contas_Deposito " & FuncoesDados.Formata_Numerico_Dados(cbLoja.SelectedValue), "Nome Conta", "Código Conta") Then Return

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
    ''' Drops the old account's details and report, then loads the details of the newly chosen
    ''' account.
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
    ''' Builds "Execute Seleciona_Agencia_Conta &lt;account&gt;,&lt;store&gt;" from the two combo
    ''' values and lets ComCLS.ProcuraCampoBD5 read the fields Agencia, Conta Corrente and Limite,
    ''' which arrive in ComCLS.Retorno1 to Retorno3 in that order. When the lookup fails, it returns
    ''' False without touching the boxes. Exceptions are reported and logged, then the default False
    ''' is returned.
    ''' </summary>
    Private Function CarregaAgenciaConta() As Boolean

        Try
            'Conta Corrente '
            Dim Seleciona As String = "Execute Seleciona_Agencia_Conta "

            Seleciona &= FuncoesDados.Formata_Numerico_Dados(cbConta.SelectedValue)
            Seleciona &= "," & FuncoesDados.Formata_Numerico_Dados(cbLoja.SelectedValue)

            If Not ComCLS.ProcuraCampoBD5("Agencia", "Conta Corrente", "Limite", "", "", Config.ConexaoDados, Seleciona, Config.TemWEB) Then Return False

            txtAgencia.Text = ComCLS.Retorno1
            txtContaCorrente.Text = ComCLS.Retorno2
            ' The limit is shown with two decimals, for example 1500 becomes 1,500.00 or 1.500,00
            ' by regional settings. Filtrar parses this text back for its LIMITE and SALDO +
            ' LIMITE rows.
            txtLimite.Text = FormatNumber(CDblMister(ComCLS.Retorno3), 2)

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds the ten report columns to GridView2 in display order. Each FieldName must match a
    ''' column created in Filtrar by AddColunaDataSet for data to appear. All columns are read-only,
    ''' not editable or focusable, filterable, ungrouped (GroupIndex -1), with sorting off and no
    ''' footer summary; Controle and Compensado also can't be grouped. It stops at the first failure
    ''' and returns False, which makes PageLoad fail and the form close.
    ''' </summary>
    Private Function CriaTodasColunas() As Boolean


        Try


            If Not CriaColunaGrid("Controle", "Col_Cotrole", "Controle", HorzAlignment.Near, HorzAlignment.Near, True, True, DefaultBoolean.False, False, False, True, DefaultBoolean.False, FormatType.None, "", 60, -1, DevExpress.Data.SummaryItemType.None) Then Return False
            If Not CriaColunaGrid("Compensado", "Col_Compensado", "Cp", HorzAlignment.Center, HorzAlignment.Center, True, True, DefaultBoolean.False, False, False, True, DefaultBoolean.False, FormatType.None, "", 40, -1, DevExpress.Data.SummaryItemType.None) Then Return False
            If Not CriaColunaGrid("Data Lançamento", "Col_DtLancamento", "Data Lcto", HorzAlignment.Center, HorzAlignment.Center, True, True, DefaultBoolean.False, False, False, True, DefaultBoolean.True, FormatType.None, "", 65, -1, DevExpress.Data.SummaryItemType.None) Then Return False
            If Not CriaColunaGrid("Cheque", "Col_Cheque", "Cheque", HorzAlignment.Near, HorzAlignment.Near, True, True, DefaultBoolean.False, False, False, True, DefaultBoolean.True, FormatType.None, "", 65, -1, DevExpress.Data.SummaryItemType.None) Then Return False

            If Not CriaColunaGrid("Fornecedor", "Col_Fornecedor", "Fornecedor", HorzAlignment.Near, HorzAlignment.Near, True, True, DefaultBoolean.False, False, False, True, DefaultBoolean.True, FormatType.None, "", 100, -1, DevExpress.Data.SummaryItemType.None) Then Return False

            If Not CriaColunaGrid("Número Documento", "Col_Documento", "Documento", HorzAlignment.Near, HorzAlignment.Near, True, True, DefaultBoolean.False, False, False, True, DefaultBoolean.True, FormatType.None, "", 75, -1, DevExpress.Data.SummaryItemType.None) Then Return False


            If Not CriaColunaGrid("Histórico1", "Col_Historico1", "Histórico", HorzAlignment.Near, HorzAlignment.Near, True, True, DefaultBoolean.False, False, False, True, DefaultBoolean.True, FormatType.None, "", 165, -1, DevExpress.Data.SummaryItemType.None) Then Return False
            ' The money columns are right-aligned with the n2 format, for example 1234.5 shows as
            ' 1,234.50 in an en-US culture.
            If Not CriaColunaGrid("Entrada", "Col_Entrada", "Entrada", HorzAlignment.Far, HorzAlignment.Far, True, True, DefaultBoolean.False, False, False, True, DefaultBoolean.True, FormatType.Numeric, "n2", 56, -1, DevExpress.Data.SummaryItemType.None) Then Return False
            If Not CriaColunaGrid("Saida", "Col_Saida", "Saida", HorzAlignment.Far, HorzAlignment.Far, True, True, DefaultBoolean.False, False, False, True, DefaultBoolean.True, FormatType.Numeric, "n2", 56, -1, DevExpress.Data.SummaryItemType.None) Then Return False
            If Not CriaColunaGrid("Saldo", "Col_Saldo", "Saldo", HorzAlignment.Far, HorzAlignment.Far, True, True, DefaultBoolean.False, False, False, True, DefaultBoolean.True, FormatType.Numeric, "n2", 60, -1, DevExpress.Data.SummaryItemType.None) Then Return False

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Checks the period, account and store, runs one query and rebuilds the report table. Each
    ''' source row carries a stored Saldo. The balance shown after entry i is the stored Saldo of
    ''' entry i+1, and only the last entry, which has no successor, computes Saldo + Entrada -
    ''' Saida. It returns True after binding; a failed check (Exit Function keeps the default) or a
    ''' caught exception returns False.
    ''' </summary>
    Private Function Filtrar() As Boolean
        ' Closing balance, set only from the single row or the last row. It is printed as SALDO
        ' ATUAL and added to the limit.
        Dim SaldoAtual As String
        ' Running sums of Entrada and Saida over every included row, printed on the TOTAIS row.
        Dim Entrada As String
        Dim Saida As String

        Try

            ' A period that ComCLS.VerificaPeriodoValido rejects moves focus to the start date and
            ' ends without touching the grid.
            If Not ComCLS.VerificaPeriodoValido(Me.txtDataInicio.Text, Me.txtDataFim.Text) Then
                txtDataInicio.Focus()
                Exit Function
            End If

            ' A Nothing value means no account is chosen, for example when the selected store has
            ' no accounts.
            If cbConta.SelectedValue = Nothing Then
                FuncoesDados.MontaMsgBox("Seleciona uma conta!", 2, Config.paf_nome)
                cbConta.Focus()
                Exit Function
            End If

            Dim Loja As String = cbLoja.SelectedValue

            ' A store is required only under the multi-store license. Without the license, the
            ' combo value is replaced by the default store just below.
            If Loja = Nothing And Licenca_Multilojas = True Then
                FuncoesDados.MontaMsgBox("Selecione uma Loja!", 2, Config.paf_nome)
                cbConta.Focus()
                Exit Function
            End If

            If Licenca_Multilojas = False Then
                Loja = ComCLS.ConfigLojaPadrao
            End If

            ' DoEvents lets the wait cursor and label paint before the query blocks the UI thread.
            ' The Finally block resets them on every exit, including the early Exit Function
            ' checks above, since those sit inside the Try.
            Me.Cursor = Cursors.WaitCursor
            Me.lblAguarde.Visible = True
            Application.DoEvents()

            ' New objects on each run keep the previous report's rows and columns from carrying
            ' over. The grid is unbound before the old table is dropped.
            DS_2 = New DataSet
            Table = New DataTable

            GridControl1.DataSource = Nothing

            Dim dst_2 As New DataSet
            Dim Seleciona, txtDI, txtDF As String

            ' The start day begins at 00:00:00 and the end day ends at 23:59:59, so BETWEEN covers
            ' both whole days; the same date in both boxes selects that one full day.
            txtDI = FuncoesDados.Formata_DataHora_Dados_ST(Me.txtDataInicio.Text & " 00:00:00", "-")
            txtDF = FuncoesDados.Formata_DataHora_Dados_ST(Me.txtDataFim.Text & " 23:59:59", "-")

            Seleciona = "SELECT Compensado, Controle, [Data Lançamento], Cheque, Fornecedor, [Número Documento], Histórico1, Entrada, Saida, Saldo "
            Seleciona &= "FROM [Livro Caixa] WHERE [Data Lançamento] BETWEEN (" & txtDI & ") AND (" & txtDF & ") "
            Seleciona &= "AND [Código Conta] = " & FuncoesDados.Formata_Numerico_Dados(cbConta.SelectedValue) & " "
            ' Deleted entries are excluded. Ordering by date and then Controle decides which entry
            ' follows which, and the balance logic below depends on that order.
            Seleciona &= "AND [Loja] = " & FuncoesDados.Formata_Numerico_Dados(Loja) & " AND [Deletado] = 0 ORDER BY [Data Lançamento],[Controle]"

            dst_2 = ComCLS.RetornaDataSet(Config.ConexaoDados, Seleciona, Config.TemWEB, True)
            ' The final query text is also written to a text file at this fixed path on every run.
            FuncoesDados.Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Seleciona)

            'Cria Colunas '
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

            ' Table becomes DS_2.Tables(0). The columns above are typed by code: 1 Decimal for
            ' Controle and the money columns, 2 String, 3 Boolean and 4 DateTime.
            DS_2.Tables.Add(Table)

            ' Rows whose Controle is null are skipped and add nothing to the sums. For every other
            ' row, the balance it shows depends on whether it is the only row, the first, the last
            ' or a middle row.
            For i As Integer = 0 To dst_2.Tables(0).Rows.Count - 1

                If Not IsDBNull(dst_2.Tables(0).Rows(i)("Controle")) Then


                    Entrada += CDblMister(dst_2.Tables(0).Rows(i)("Entrada"))
                    Saida += CDblMister(dst_2.Tables(0).Rows(i)("Saida"))

                    'Primeira Linha '

                    If dst_2.Tables(0).Rows.Count = 1 Then


                        ' Single-row result: the stored Saldo opens the report as SALDO ANTERIOR,
                        ' followed by a spacer, and the row's balance is computed. For example,
                        ' Saldo 100, Entrada 50 and Saida 0 give 150, which is also SaldoAtual.
                        AddLinhaDataSet_2("SALDO ANTERIOR", dst_2.Tables(0).Rows(i)("Saldo"))
                        AddLinhaDataSet_4("")

                        SaldoAtual = (CDblMister(dst_2.Tables(0).Rows(i)("Saldo")) + CDblMister(dst_2.Tables(0).Rows(i)("Entrada")) - CDblMister(dst_2.Tables(0).Rows(i)("Saida")))

                        AddLinhaDataSet(dst_2.Tables(0).Rows(i)("Controle"), dst_2.Tables(0).Rows(i)("Compensado"), dst_2.Tables(0).Rows(i)("Data Lançamento"), dst_2.Tables(0).Rows(i)("Cheque"),
                                        dst_2.Tables(0).Rows(i)("Fornecedor"), dst_2.Tables(0).Rows(i)("Número Documento"), dst_2.Tables(0).Rows(i)("Histórico1"), dst_2.Tables(0).Rows(i)("Entrada"),
                                        dst_2.Tables(0).Rows(i)("Saida"),
                                            SaldoAtual)
                    Else


                        ' With two or more rows, row 0 also opens the report with SALDO ANTERIOR
                        ' and a spacer, but it shows the Saldo stored on row 1 as its balance.
                        Select Case i
                            Case 0
                                'Primeira Linha '


                                AddLinhaDataSet_2("SALDO ANTERIOR", dst_2.Tables(0).Rows(i)("Saldo"))
                                AddLinhaDataSet_4("")
                                AddLinhaDataSet(dst_2.Tables(0).Rows(i)("Controle"), dst_2.Tables(0).Rows(i)("Compensado"), dst_2.Tables(0).Rows(i)("Data Lançamento"), dst_2.Tables(0).Rows(i)("Cheque"),
                                                dst_2.Tables(0).Rows(i)("Fornecedor"), dst_2.Tables(0).Rows(i)("Número Documento"), dst_2.Tables(0).Rows(i)("Histórico1"), dst_2.Tables(0).Rows(i)("Entrada"),
                                                dst_2.Tables(0).Rows(i)("Saida"),
                                                    dst_2.Tables(0).Rows(i + 1)("Saldo"))

                            ' Last row: no next row exists, so its balance is computed. For
                            ' example, rows stored with Saldo 100 (Entrada 50) and Saldo 150
                            ' (Saida 20) show balances 150 and then 150 + 0 - 20 = 130, and
                            ' SaldoAtual ends at 130.
                            Case dst_2.Tables(0).Rows.Count - 1
                                'Última Linha '
                                SaldoAtual = (CDblMister(dst_2.Tables(0).Rows(i)("Saldo"))) + CDblMister(dst_2.Tables(0).Rows(i)("Entrada")) - CDblMister(dst_2.Tables(0).Rows(i)("Saida"))

                                AddLinhaDataSet(dst_2.Tables(0).Rows(i)("Controle"), dst_2.Tables(0).Rows(i)("Compensado"), dst_2.Tables(0).Rows(i)("Data Lançamento"), dst_2.Tables(0).Rows(i)("Cheque"),
                                                    dst_2.Tables(0).Rows(i)("Fornecedor"), dst_2.Tables(0).Rows(i)("Número Documento"), dst_2.Tables(0).Rows(i)("Histórico1"), dst_2.Tables(0).Rows(i)("Entrada"),
                                                    dst_2.Tables(0).Rows(i)("Saida"),
                                                        SaldoAtual)
                            ' Middle rows show the stored Saldo of the following row as their
                            ' balance.
                            Case Else
                                'Linhas do meio '
                                AddLinhaDataSet(dst_2.Tables(0).Rows(i)("Controle"), dst_2.Tables(0).Rows(i)("Compensado"), dst_2.Tables(0).Rows(i)("Data Lançamento"), dst_2.Tables(0).Rows(i)("Cheque"),
                                                    dst_2.Tables(0).Rows(i)("Fornecedor"), dst_2.Tables(0).Rows(i)("Número Documento"), dst_2.Tables(0).Rows(i)("Histórico1"), dst_2.Tables(0).Rows(i)("Entrada"),
                                                    dst_2.Tables(0).Rows(i)("Saida"),
                                                        dst_2.Tables(0).Rows(i + 1)("Saldo"))


                        End Select

                    End If
                End If

            Next

            ' The closing block appears only when the query returned rows: a spacer, TOTAIS with
            ' the Entrada and Saida sums, a spacer, then SALDO ATUAL, LIMITE and SALDO + LIMITE.
            If dst_2.Tables(0).Rows.Count > 0 Then

                AddLinhaDataSet_4("")

                AddLinhaDataSet_3("TOTAIS", Entrada, Saida)
                AddLinhaDataSet_4("")

                AddLinhaDataSet_2("SALDO ATUAL", SaldoAtual)
                ' The limit is parsed from the text box filled by CarregaAgenciaConta, so it is
                ' the limit of the account loaded at that moment.
                AddLinhaDataSet_2("LIMITE", CDblMister(txtLimite.Text))
                ' For example, a balance of 130 and a limit of 500 give 630; a balance of -200
                ' with the same limit gives 300.
                AddLinhaDataSet_2("SALDO + LIMITE", CDblMister(SaldoAtual) + CDblMister(txtLimite.Text))

            End If

            ' The grid columns take their values from this table by matching each FieldName to a
            ' column name.
            GridControl1.DataSource = DS_2.Tables(0)

            ' Styling is applied after binding and keys on the Histórico1 text of the summary
            ' rows.
            ConditionsAdjustment()

            'Verifica se Tem Dados na Lista
            If GridView2.DataRowCount = 0 Then
                ' DataRowCount is zero only when the query returned nothing, since any source row
                ' brings the closing rows with it.
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                txtDataInicio.Focus()

            End If

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            Me.lblAguarde.Visible = False
            Application.DoEvents()
        End Try

    End Function

    ''' <summary>
    ''' Adds one column to the shared Table, typed by code: 1 Decimal, 2 String, 3 Boolean, 4
    ''' DateTime. Any other code leaves the DataColumn default type, String. A repeated name makes
    ''' Columns.Add throw, which is reported, logged and returns False.
    ''' </summary>
    Private Function AddColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean

        Try

            Dim Dt As New DataColumn

            Dt.ColumnName = Coluna

            Select Case Tipo
                'Inteiro
                Case 1
                    ' Code 1 maps to Decimal, so values such as 150.75 keep their fraction digits
                    ' in Entrada, Saida and Saldo.
                    Dt.DataType = System.Type.GetType("System.Decimal")
                    'Texto
                Case 2
                    Dt.DataType = System.Type.GetType("System.String")
                    'Boleano
                Case 3
                    Dt.DataType = System.Type.GetType("System.Boolean")
                Case 4
                    Dt.DataType = System.Type.GetType("System.DateTime")
            End Select
            Table.Columns.Add(Dt)

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds one entry row to DS_2.Tables(0). The values arrive as strings, and the DataTable
    ''' converts each one to its column's type, for example the Saldo text "130" becomes Decimal 130
    ''' and Lancamento becomes a DateTime. A value that can't be converted raises an error that is
    ''' reported, logged and makes the function return False.
    ''' </summary>
    Private Function AddLinhaDataSet(ByVal Controle As String, ByVal Compensado As Boolean, ByVal Lancamento As String,
                                     ByVal Cheque As String, ByVal Fornecedor As String, ByVal Documento As String,
                                     ByVal Historico1 As String, ByVal Entrada As String, ByVal Saida As String, ByVal Saldo As String) As Boolean
        Try

            Dim Linha_2 As DataRow = DS_2.Tables(0).NewRow

            Linha_2("Controle") = Controle
            Linha_2("Compensado") = Compensado
            Linha_2("Data Lançamento") = Lancamento
            Linha_2("Cheque") = Cheque
            Linha_2("Fornecedor") = Fornecedor
            Linha_2("Número Documento") = Documento

            Linha_2("Histórico1") = Historico1
            Linha_2("Entrada") = Entrada
            Linha_2("Saida") = Saida
            Linha_2("Saldo") = Saldo

            DS_2.Tables(0).Rows.Add(Linha_2)

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds a labelled balance row in which only Compensado, Histórico1 and Saldo are set and the
    ''' other columns stay null. The labels SALDO ANTERIOR, SALDO ATUAL, LIMITE and SALDO + LIMITE
    ''' must match the texts in ConditionsAdjustment to be shown in bold.
    ''' </summary>
    Private Function AddLinhaDataSet_2(ByVal Historico1 As String, ByVal Saldo As String) As Boolean

        Try


            Dim Linha_2 As DataRow = DS_2.Tables(0).NewRow

            ' Compensado gets False so that the Boolean column holds a value rather than null on
            ' summary rows.
            Linha_2("Compensado") = False
            Linha_2("Histórico1") = Historico1
            Linha_2("Saldo") = Saldo

            DS_2.Tables(0).Rows.Add(Linha_2)

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Adds the TOTAIS row, which carries the summed Entrada and Saida but no Saldo.
    ''' </summary>
    Private Function AddLinhaDataSet_3(ByVal Texto As String, ByVal Entrada As String, ByVal Saida As String) As Boolean
        Try
            Dim Linha_2 As DataRow = DS_2.Tables(0).NewRow

            Linha_2("Compensado") = False
            Linha_2("Histórico1") = Texto
            Linha_2("Entrada") = Entrada
            Linha_2("Saida") = Saida

            DS_2.Tables(0).Rows.Add(Linha_2)

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Adds a spacer row. Filtrar calls it with an empty label to separate the opening, entry,
    ''' totals and balance blocks.
    ''' </summary>
    Private Function AddLinhaDataSet_4(ByVal Texto As String) As Boolean
        Try
            Dim Linha_2 As DataRow = DS_2.Tables(0).NewRow

            Linha_2("Compensado") = False
            Linha_2("Histórico1") = Texto

            DS_2.Tables(0).Rows.Add(Linha_2)

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Adds four row styles to GridView2.FormatConditions that make a whole row bold Arial 10 when
    ''' its Histórico1 equals one of the balance labels. TOTAIS, spacers and entry rows keep the
    ''' default font. It runs at the end of each Filtrar, and errors are ignored.
    ''' </summary>
    Private Sub ConditionsAdjustment()

        Try

            'Formatação Condicional para Cor para o Controle 
            Dim FormatColor As New DevExpress.XtraGrid.StyleFormatCondition()
            ' Equal compares the Histórico1 cell with the last argument; the third argument is the
            ' tag stored on the condition. Both are the same label text here.
            FormatColor = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Equal, Me.GridView2.Columns("Histórico1"), "SALDO ANTERIOR", "SALDO ANTERIOR")
            FormatColor.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            FormatColor.ApplyToRow = True
            Me.GridView2.FormatConditions.Add(FormatColor)

            Dim FormatColorSaldoAtual As New DevExpress.XtraGrid.StyleFormatCondition()
            FormatColorSaldoAtual = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Equal, Me.GridView2.Columns("Histórico1"), "SALDO ATUAL", "SALDO ATUAL")
            FormatColorSaldoAtual.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            FormatColorSaldoAtual.ApplyToRow = True
            Me.GridView2.FormatConditions.Add(FormatColorSaldoAtual)

            Dim FormatColorLimite As New DevExpress.XtraGrid.StyleFormatCondition()
            FormatColorLimite = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Equal, Me.GridView2.Columns("Histórico1"), "LIMITE", "LIMITE")
            FormatColorLimite.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            FormatColorLimite.ApplyToRow = True
            Me.GridView2.FormatConditions.Add(FormatColorLimite)

            Dim FormatColorSaldoLimite As New DevExpress.XtraGrid.StyleFormatCondition()
            FormatColorSaldoLimite = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Equal, Me.GridView2.Columns("Histórico1"), "SALDO + LIMITE", "SALDO + LIMITE")
            FormatColorSaldoLimite.Appearance.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            FormatColorSaldoLimite.ApplyToRow = True
            Me.GridView2.FormatConditions.Add(FormatColorSaldoLimite)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Escape closes the form through FechaTela, the same path the btnFim menu item uses.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the account boxes, then closes the form; any error is ignored.
    ''' </summary>
    Private Sub FechaTela()

        Try

            LimpaCampos()
            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Registers the skin assembly before PageLoad builds anything, then closes the form if
    ''' PageLoad returns False. Exceptions here are ignored.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If

            Application.DoEvents()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        'Po' expandir todos oa GRUPOS quanto terminar os AGRUPAMENTOS '

        Try

            GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Filtrar's result is not used, because its own messages already tell the user what went
    ''' wrong.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            Filtrar()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_RelatorioFaturamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try

            ' Focus goes to the start date on the first repaint only.
            If Not FocoInicialFeito Then
                FocoInicialFeito = True
                txtDataInicio.Focus()
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Adds one column to GridView2 and applies every option passed in. FieldName binds the column
    ''' to the DataTable column of the same name, and Name is its control name. Visibility copies
    ''' the form's Visible value at the moment of the call. The footer summary uses the given type
    ''' with an n2 format, so SummaryItemType.None shows nothing.
    ''' </summary>
    Private Function CriaColunaGrid(ByVal Campo As String, ByVal Coluna As String, ByVal Caption As String, ByVal HAlignmentCell As DevExpress.Utils.HorzAlignment, ByVal HAlignmentHeader As DevExpress.Utils.HorzAlignment, ByVal ReadyyOnly As Boolean, ByVal AllowMove As Boolean, ByVal AllowSort As DevExpress.Utils.DefaultBoolean, ByVal AllowEdit As Boolean, ByVal AllowFocus As Boolean, ByVal AllowFilter As Boolean, ByVal AllowGroup As DevExpress.Utils.DefaultBoolean, ByVal FormatType As DevExpress.Utils.FormatType, ByVal FormatString As String, ByVal Tamanho As Integer, ByVal GroupIndex As Integer, ByVal SummaryType As DevExpress.Data.SummaryItemType) As Boolean

        Try
            Dim NewColumn As DevExpress.XtraGrid.Columns.GridColumn

            NewColumn = Me.GridView2.Columns.Add


            NewColumn.FieldName = Campo
            NewColumn.Name = Coluna
            NewColumn.Caption = Caption

            'Alinhamento da coluna '

            NewColumn.AppearanceCell.Options.UseTextOptions = True
            NewColumn.AppearanceCell.TextOptions.HAlignment = HAlignmentCell

            'Alinhamento do Header '
            NewColumn.AppearanceHeader.Options.UseTextOptions = True
            NewColumn.AppearanceHeader.TextOptions.HAlignment = HAlignmentHeader

            NewColumn.OptionsColumn.ReadOnly = ReadyyOnly
            NewColumn.OptionsColumn.AllowMove = AllowMove
            NewColumn.OptionsColumn.AllowSort = AllowSort
            NewColumn.OptionsColumn.AllowEdit = AllowEdit
            NewColumn.OptionsColumn.AllowFocus = AllowFocus
            NewColumn.OptionsFilter.AllowFilter = AllowFilter
            'Permitir Agrupar '
            NewColumn.OptionsColumn.AllowGroup = AllowGroup

            NewColumn.DisplayFormat.FormatType = FormatType
            NewColumn.DisplayFormat.FormatString = FormatString

            ' -1 keeps the column out of grouping, while 0 or more would group by it at that
            ' level.
            NewColumn.GroupIndex = GroupIndex

            NewColumn.Width = Tamanho

            NewColumn.Visible = Me.Visible

            ' Somatória dos campos do TotalGeral no RODAPE '
            NewColumn.SummaryItem.SummaryType = SummaryType
            NewColumn.SummaryItem.FieldName = Campo
            NewColumn.SummaryItem.DisplayFormat = "{0:n2}"


            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Previews or prints the grid through a PrintableComponentLink in landscape, with margins of 5
    ''' at top and bottom and 10 at the sides, and a page-number footer. TituloRelatorio, the two
    ''' date texts and Figura are set before CreateDocument, which raises CreateMarginalHeaderArea
    ''' for the FuncoesDados header handler. In this form the only caller passes False, so the
    ''' preview path runs.
    ''' </summary>
    Private Sub ImprimeFaturamento(ByVal Impresso As Boolean)

        Try

            ' An empty grid stops before any printing objects are created.
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Não existem dados na lista!", 2, Config.paf_nome)
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim printableComponentLink1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())

            printableComponentLink1.Component = GridControl1

            ' The title uses the visible combo texts, for example account "Caixa" in store
            ' "Centro" gives "Movimentação Financeira - Conta: Caixa - Loja: Centro".
            TituloRelatorio = "Movimentação Financeira - Conta: " & cbConta.Text & " - Loja: " & cbLoja.Text
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim pageFooterArea1 As DevExpress.XtraPrinting.PageFooterArea = New DevExpress.XtraPrinting.PageFooterArea()
            ' In this footer, [Page #] is the page number and [Pages #] the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim Pagina As DevExpress.XtraPrinting.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)

            Figura = PictureBox1.Image
            printableComponentLink1.PageHeaderFooter = Pagina
            printableComponentLink1.Margins.Bottom = 5
            printableComponentLink1.Margins.Top = 5
            printableComponentLink1.Margins.Left = 10
            printableComponentLink1.Margins.Right = 10
            printableComponentLink1.Landscape = True
            printableComponentLink1.PrintingSystem.ShowMarginsWarning = False
            printableComponentLink1.CreateDocument()

            ' When printing is asked for, an empty ImpressoraEscolhida falls back to the preview
            ' dialog and releases the objects there; otherwise the print dialog opens.
            If Impresso Then

                If ImpressoraEscolhida = "" Then
                    printableComponentLink1.ShowPreviewDialog()
                    printableComponentLink1.PrintingSystem.Dispose()
                    printableComponentLink1.Dispose()
                    Exit Sub
                End If

                printableComponentLink1.PrintDlg()
            Else

                printableComponentLink1.ShowPreviewDialog()

            End If
            ' The printing system and the link are released once the modal dialog returns.
            printableComponentLink1.PrintingSystem.Dispose()
            printableComponentLink1.Dispose()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub cbConta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbConta.SelectedIndexChanged

    End Sub

    Private Sub cbLoja_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLoja.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Keeps the Cheque column visibility in step with the checkbox.
    ''' </summary>
    Private Sub chkColunaCheque_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkColunaCheque.CheckedChanged
        Try
            ClickCheque()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Looks the column up by its field name, so it relies on the Cheque column created in
    ''' CriaTodasColunas. A missing column is swallowed by the Catch.
    ''' </summary>
    Private Sub ClickCheque()

        Try

            If Not chkColunaCheque.Checked Then
                GridView2.Columns("Cheque").Visible = False
            Else
                GridView2.Columns("Cheque").Visible = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub chkColunaFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkColunaFornecedor.CheckedChanged
        Try
            ClickFornecedor()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Shows the Fornecedor column when the checkbox is checked and hides it otherwise, looked up
    ''' by field name.
    ''' </summary>
    Private Sub ClickFornecedor()

        Try

            If Not chkColunaFornecedor.Checked Then
                GridView2.Columns("Fornecedor").Visible = False
            Else
                GridView2.Columns("Fornecedor").Visible = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub chkColunaDocumento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkColunaDocumento.CheckedChanged
        Try
            ClickDocumento()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same toggle for the column bound to "Número Documento", whose caption is Documento.
    ''' </summary>
    Private Sub ClickDocumento()

        Try

            If Not chkColunaDocumento.Checked Then
                GridView2.Columns("Número Documento").Visible = False
            Else
                GridView2.Columns("Número Documento").Visible = True
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same close path as the Escape key.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            FechaTela()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the print preview rather than sending the report straight to a printer.
    ''' </summary>
    Private Sub btnMenuImprime_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try

            ImprimeFaturamento(False)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Refuses to export an empty grid. Otherwise it passes GridControl1, the reports folder, the
    ''' default name MovimentacaoFinanceira.xls and an .xls filter to ExportaRelatoriosExcel.
    ''' </summary>
    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick

        Try

            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Não existem dados na lista para exportação!", 2, Config.paf_nome)

                Exit Sub
            End If

            FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "MovimentacaoFinanceira.xls", "Arquivos Excel (*.xls)|*.xls")


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' HTML export passes GridView2 rather than GridControl1, with the same folder and empty-grid
    ''' check and a .html default name.
    ''' </summary>
    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick

        Try

            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Não existem dados na lista para exportação!", 2, Config.paf_nome)

                Exit Sub
            End If

            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "MovimentacaoFinanceira.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Text export of GridView2 with the same folder and empty-grid check, a .txt default name, and
    ''' an empty string and True as its last two arguments.
    ''' </summary>
    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick

        Try

            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Não existem dados na lista para exportação!", 2, Config.paf_nome)

                Exit Sub
            End If

            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "MovimentacaoFinanceira.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception

        End Try

    End Sub


End Class
