''' <summary>
''' Shows a grid of delivery staff from the configured store who still have open movements, with
''' order count, departure time, travel time, expected return time and minutes left until that
''' return. FrmLoad fills the grid through ListaAtendentes, adds the row colouring from
''' ConditionsAdjustment and starts both timers. Timer1 then calls FrmLoad again on each tick, so
''' the query, footer count and formatting are all redone, while Timer2 only refreshes the clock
''' label. The Closing handler cancels every close until FechaTela sets PodeFechar. Once a close is
''' allowed, it stops both timers.
''' </summary>
Public Class FRM_Mapa_Retorno_Entregadores

    Public PodeFechar As Boolean
    Private DSet As DataSet
    Private DTable As DataTable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' The handler is empty, so nothing loads here. Timer1 is enabled only inside FrmLoad, so the
    ''' caller must invoke FrmLoad once to show data and start the periodic refresh.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when the grid query succeeded and the later steps did not throw. A caught
    ''' exception is shown through MontaMsgErro, recorded through MontaInsertErro and yields False.
    ''' </summary>
    Public Function FrmLoad() As Boolean
        Dim Retorno As Boolean = False
        Try
            ' These error-context values are set first, so they already hold this screen's names
            ' when the calls below run.
            FuncoesDados.UsarCLS.FormularioProgramaErro = "Mapa de Entregas"
            FuncoesDados.UsarCLS.ExeProgramaErro = "SelleRio Principal"
            ' On a failed query this returns before formatting and timer setup. A Timer1 that is
            ' already running stays enabled, so the next tick tries again.
            If Not ListaAtendentes() Then Return False

            ConditionsAdjustment()
            Timer1.Enabled = True
            Timer2.Enabled = True
            Retorno = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Returns one row per staff code that has an open movement (no Hora Retorno) whose Situação
    ''' contains ENTREGA. The per-row subqueries look at all of that person's open movements, not
    ''' just the ENTREGA ones. Hora Retorno is the latest departure plus the longest travel time in
    ''' minutes. Diferenca is the minutes from now until then: with a departure of 14:00 and a
    ''' travel time of 30, the return is 14:30, so at 14:20 Diferenca is 10 and at 14:40 it is -10.
    ''' </summary>
    Private Function ListaAtendentes() As Boolean
        Dim Retorno As Boolean = False
        ' Set before the Try so the routine name is already in place if the query throws.
        FuncoesDados.UsarCLS.RotinaErro = "ListaAtendentes"
        Try
            'Carrega Lista de Atendentes

            Dim SQL As String
            SQL = "SELECT R.Garçom, Funcionários.[Nome Funcionário], "
            SQL &= "(SELECT COUNT(DISTINCT([Nº Cupom Entrega])) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL) 'Nº Pedidos', "
            SQL &= "(SELECT MAX([Horário Saída]) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL) 'Hora Saída', "
            SQL &= "(SELECT MAX([Tempo Viagem]) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL) 'Tempo Viagem', "
            SQL &= "DATEADD(mi,(SELECT MAX([Tempo Viagem]) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL),(SELECT MAX([Horário Saída]) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL)) 'Hora Retorno', "
            SQL &= "DATEDIFF(mi,(SELECT GETDATE()),DATEADD(mi,(SELECT MAX([Tempo Viagem]) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL),(SELECT MAX([Horário Saída]) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL))) 'Diferenca' "
            SQL &= "FROM Movimentação R "
            SQL &= "INNER JOIN Funcionários ON R.[Garçom] = Funcionários.[Código Funcionário] AND Funcionários.Loja = " & FuncoesDados.UsarCLS.ConfigLoja & " "
            SQL &= "WHERE [Hora Retorno] IS NULL AND Situação LIKE '%ENTREGA%' "
            SQL &= "GROUP BY R.Garçom, Funcionários.[Nome Funcionário]"

            ' The loop below reads the bound rows through GridView2, the view whose columns
            ' ConditionsAdjustment also uses.
            If Not FuncoesDados.CarregaGridTotalLocal(FuncoesDados.UsarCLS.ConexaoDados, GridControl1, SQL, False) Then
                Retorno = False
            Else
                Dim Aux As Integer = 0
                ' The value is read back from its display text and parsed with CDblMister. With a
                ' threshold of 10, rows at 10 or below count, including negative (overdue) values,
                ' while 11 does not.
                For i As Integer = 0 To GridView2.RowCount - 1
                    If FuncoesDados.CDblMister(GridView2.GetRowCellDisplayText(i, "Diferenca")) <= FuncoesDados.CDblMister(FuncoesDados.UsarCLS.Config_Entrega_Tempo_Retorno_Entregador) Then
                        Aux = Aux + 1
                    End If
                Next
                ' The footer is rebuilt from scratch on every refresh, so it always reflects the
                ' latest query.
                PbRodape.Text = "Entregadores Retornando: " & CStr(Aux)
                Retorno = True
            End If
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' A Less condition against threshold+1 matches the same whole-minute rows as the counting
    ''' loop's "&lt;= threshold": with a threshold of 10, "less than 11" colours 10, 0 and -5. Any
    ''' exception is swallowed, so a missing Diferenca column leaves the grid without colouring.
    ''' </summary>
    Private Sub ConditionsAdjustment()
        Try
            Dim Formatacao As New DevExpress.XtraGrid.StyleFormatCondition
            Formatacao = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Less, GridView2.Columns.Item("Diferenca"), FuncoesDados.CDblMister(FuncoesDados.UsarCLS.Config_Entrega_Tempo_Retorno_Entregador) + 1, FuncoesDados.CDblMister(FuncoesDados.UsarCLS.Config_Entrega_Tempo_Retorno_Entregador) + 1)
            Formatacao.Appearance.BackColor = Color.Tomato
            Formatacao.Appearance.BackColor2 = Color.IndianRed
            Formatacao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical

            ' Colours the whole row with the vertical Tomato-to-IndianRed gradient, not just the
            ' Diferenca cell.
            Formatacao.ApplyToRow = True
            GridView2.FormatConditions.Add(Formatacao)
            GridView2.RefreshData()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds a typed seven-column table in DSet, then runs a variant of the query that uses the
    ''' earliest departure (MIN) and has no ENTREGA filter. Its expected return is therefore
    ''' measured from the first trip out. The grid is bound directly to the query result table.
    ''' </summary>
    Private Function CarregaEntregadores() As Boolean
        Dim Retorno As Boolean = False
        FuncoesDados.UsarCLS.RotinaErro = "CarregaEntregadores"
        Try
            'Carrega Lista de Entregadores
            DSet = New DataSet
            DTable = New DataTable
            'Adiciona Colunas
            AddColunaDataSet("Garçom", 1)
            AddColunaDataSet("Nome Funcionário", 2)
            AddColunaDataSet("Nº Pedidos", 1)
            AddColunaDataSet("Hora Saída", 4)
            AddColunaDataSet("Tempo Viagem", 1)
            AddColunaDataSet("Hora Retorno", 4)
            AddColunaDataSet("Diferenca", 1)
            DSet.Tables.Add(DTable)

            Dim Tabela As New DataSet
            Dim SQL As String
            SQL = "SELECT R.Garçom, Funcionários.[Nome Funcionário], "
            SQL &= "(SELECT COUNT(DISTINCT([Nº Cupom Entrega])) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL) 'Nº Pedidos', "
            SQL &= "(SELECT MIN([Horário Saída]) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL) 'Hora Saída', "
            SQL &= "(SELECT MAX([Tempo Viagem]) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL) 'Tempo Viagem', "
            SQL &= "DATEADD(mi,(SELECT MAX([Tempo Viagem]) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL),(SELECT MIN([Horário Saída]) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL)) 'Hora Retorno', "
            SQL &= "DATEDIFF(mi,(SELECT GETDATE()),DATEADD(mi,(SELECT MAX([Tempo Viagem]) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL),(SELECT MIN([Horário Saída]) FROM Movimentação WHERE Garçom = R.[Garçom] AND [Hora Retorno] IS NULL))) 'Diferenca' "
            SQL &= "FROM Movimentação R "
            SQL &= "INNER JOIN Funcionários ON R.[Garçom] = Funcionários.[Código Funcionário] AND Funcionários.Loja = " & FuncoesDados.UsarCLS.ConfigLoja & " "
            SQL &= "WHERE [Hora Retorno] IS NULL "
            SQL &= "GROUP BY R.Garçom, Funcionários.[Nome Funcionário]"

            Tabela = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.UsarCLS.ConexaoDados, SQL, False)

            For i As Integer = 0 To Tabela.Tables(0).Rows.Count - 1
                If Not IsDBNull(Tabela.Tables(0).Rows(i).Item("Nome Cartão")) Then
                    AddLinhaDataSet(CStr(""), CStr(""), CStr(""), CStr(""), CStr(""), CStr(""), CStr(""))
                End If
            Next i
            GridControl1.DataSource = Tabela.Tables(0)

            GridControl1.Focus()
            Retorno = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Type codes are 1 Decimal, 2 String, 3 Boolean and 4 DateTime. Any other code leaves the
    ''' DataColumn default of String. A duplicate name makes Columns.Add throw, which is caught and
    ''' returns False.
    ''' </summary>
    Private Function AddColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        Dim Retorno As Boolean = False
        FuncoesDados.UsarCLS.RotinaErro = "AddColunaDataSet"
        Try
            'Adiciona Coluna
            Dim DColumn As New DataColumn
            DColumn.ColumnName = Coluna

            Select Case Tipo
                Case 1  'Simples
                    DColumn.DataType = System.Type.GetType("System.Decimal")
                Case 2 'Texto
                    DColumn.DataType = System.Type.GetType("System.String")
                Case 3 'Logico
                    DColumn.DataType = System.Type.GetType("System.Boolean")
                Case 4 'Data
                    DColumn.DataType = System.Type.GetType("System.DateTime")
            End Select

            DTable.Columns.Add(DColumn)

            Retorno = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Writes into DSet.Tables(0), so CarregaEntregadores must have created the table and its
    ''' columns first. Each argument is converted to its column's type on assignment, and a failure
    ''' there is caught and returns False.
    ''' </summary>
    Private Function AddLinhaDataSet(ByVal Garcom As Integer, ByVal Entregador As String, ByVal nPedidos As Integer, ByVal HoraSaida As Date, ByVal TempoViagem As Integer, ByVal HoraRetorno As Date, ByVal Diferenca As Integer) As Boolean
        Dim Retorno As Boolean = False
        FuncoesDados.UsarCLS.RotinaErro = "AdicionaItemLista"
        Try
            'Cria nova linha
            Dim drNew As DataRow = DSet.Tables(0).NewRow
            'Preenche linha
            drNew("Garçom") = Garcom
            drNew("Nome Funcionário") = Entregador
            drNew("Nº Pedidos") = nPedidos
            drNew("Hora Saída") = HoraSaida
            drNew("Tempo Viagem") = TempoViagem
            drNew("Hora Retorno") = HoraRetorno
            drNew("Diferenca") = Diferenca

            DSet.Tables(0).Rows.Add(drNew) 'Adiciona no DataSet

            Retorno = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    Private Sub FRM_Lista_Produtos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape goes through FechaTela like the exit button, because any other close is
            ' cancelled.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FechaTela()
        Try
            ' The flag must be set before Close, because the Closing handler reads it to decide
            ' whether to cancel.
            PodeFechar = True
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Each tick repeats the whole FrmLoad sequence, including re-enabling both timers.
            FrmLoad()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Vendas_Entrega_Mapa_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' Closes from the title bar or Alt+F4 leave PodeFechar False and are cancelled. The
            ' timers are stopped only on an allowed close, so no refresh runs after the form is
            ' gone.
            If PodeFechar Then
                Timer1.Enabled = False
                Timer2.Enabled = False
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer2_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer2.Elapsed
        Try
            ' Timer2 raises Elapsed (System.Timers), and the label shows day/month/two-digit year
            ' with 24-hour hours and minutes.
            txtHora.Text = Format(Now, "dd/MM/yy HH:mm")
        Catch ex As Exception

        End Try
    End Sub
End Class
