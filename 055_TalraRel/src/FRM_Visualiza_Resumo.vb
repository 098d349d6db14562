' Shows a summary of revenue, people count and average ticket, gathered from every cash-register
' computer in use and grouped by computer and/or sector as chosen by two check boxes. Loading the
' form or changing a check box calls ColunaAjusta, which lays out the grid columns and starts
' Timer1. The timer tick then calls LoadFrm, which calls ExibeResumo. ExibeResumo empties the
' local [Visualiza Resumo] table, refills it through linked-server queries, one computer at a
' time, and then aggregates it into the grid. The grid layout from ColunaAjusta must match the
' columns that ExibeResumo's final query returns.
Imports System.Data.SqlClient
Imports FuncoesDados.UsarCLS

Public Class FRM_Visualiza_Resumo
    ''' <summary>
    ''' Filled only by PreparaDataset; ExibeResumo declares its own local ds, so this field is not
    ''' what the grid is bound to.
    ''' </summary>
    Private ds As DataSet
    Private dt As DataTable

    ''' <summary>
    ''' ColunaAjusta does its work only while this is False.
    ''' </summary>
    Private CarregandoTela As Boolean = False

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

#Region "Funções e Rotinas"

    Private Sub FRM_ResumoMovimentoCasa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Sets up the columns and starts Timer1, so the slow data load runs on the first tick,
            ' after the form has been shown.
            Call ColunaAjusta()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns False when ExibeResumo fails or throws; Timer1_Tick then closes the form.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        Dim Retorno As Boolean = False

        Try

            'chamar routina que carrega dados no grid
            If ExibeResumo() Then
                Retorno = True
            Else
                Retorno = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno

    End Function

    Private Function PreparaDataset() As Boolean
        Dim Retorno As Boolean = False
        Dim cmd As SqlClient.SqlCommand
        Dim DataReader As SqlClient.SqlDataReader
        Dim SQL As String
        Dim ConnectionDB As SqlClient.SqlConnection
        Dim dc0 As DataColumn
        Dim dc1 As DataColumn
        Dim dc2 As DataColumn
        Dim dc3 As DataColumn
        Dim dc4 As DataColumn
        ' Names the routine for the MontaMsgErro/MontaInsertErro error reports.
        RotinaErro = "PreparaDataset"

        Try
            ' Builds an in-memory table "Tabela" with the same five column names as the grid. No
            ' DataType is set, so ADO.NET makes each column a String.
            dt = New DataTable
            ds = New DataSet
            ds.Tables.Clear()
            dt.TableName = "Tabela"
            'Adiciona Coluna Caixa
            dc0 = New DataColumn
            dc0.ColumnName = "Caixa"
            dt.Columns.Add(dc0)
            'Adiciona Coluna Setor
            dc1 = New DataColumn
            dc1.ColumnName = "Setor"
            dt.Columns.Add(dc1)
            'Adiciona Coluna Faturamento
            dc2 = New DataColumn
            dc2.ColumnName = "Faturamento"
            dt.Columns.Add(dc2)
            'Adiciona Coluna Pessoas
            dc3 = New DataColumn
            dc3.ColumnName = "Pessoas"
            dt.Columns.Add(dc3)
            'Adiciona Coluna Ticket Medio
            dc4 = New DataColumn
            dc4.ColumnName = "Ticket Medio"
            dt.Columns.Add(dc4)
            Retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

    Private Function ExibeResumo() As Boolean
        Dim Retorno As Boolean = False
        Dim cmd As SqlClient.SqlCommand
        Dim DataReader As SqlClient.SqlDataReader
        Dim SQL As String
        Dim ds As DataSet
        Dim ConnectionDB As SqlClient.SqlConnection
        Dim cmd2 As SqlClient.SqlCommand
        Dim SQL2 As String
        Dim ConnectionDB2 As SqlClient.SqlConnection
        Dim DataReader2 As SqlClient.SqlDataReader

        Try

            ' Shows the wait picture and cursor, and pumps messages so they paint before the
            ' blocking database work; the Finally block restores both.
            PbAguarde.Visible = True
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            Application.DoEvents()

            'LOCAL - OBTER CAIXAS EM USO
            ConnectionDB = New SqlConnection(ConexaoDados)
            ' Reads the list of registers in use from the main database; column 0 of each row is a
            ' computer name used as a linked-server name.
            cmd = New SqlClient.SqlCommand("Execute CaixasemUso_Select ", ConnectionDB)

            'Abre Conexao
            ConnectionDB.Open()
            DataReader = cmd.ExecuteReader()

            'REMOVE OS LANÇAMENTOS ANTERIORES
            If Not QueryExecuteBD(ConexaoDadosLocal, "DELETE FROM [Visualiza Resumo]", False) Then
                Retorno = False
                Exit Try
            End If

            'ATUALIZAR VINCULO DO SERVIDOR
            If Not linkedValida(ServidorDados, ConexaoDadosLocal) Then
                Retorno = False
                Exit Try
            End If

            While DataReader.Read()

                'REALIZAR TESTE DE CONEXAO COM OS COMPUTADORES
                If ConexaoRemotaPC(DataReader(0)) Then

                    'ATUALIZAR VINCULO DO COMPUTADOR
                    If linkedValida(DataReader(0), ConexaoDadosLocal) Then

                        ' Doubles any "]" so the name stays inside its bracketed identifier; for
                        ' example, PC]1 becomes [PC]]1]. The raw name is still passed unchanged as
                        ' @Computador for the stored column.
                        Dim Computador As String = Replace(CStr(DataReader(0)), "]", "]]")
                        ConnectionDB2 = New SqlConnection(ConexaoDadosLocal)
                        SQL2 = ""
                        ' Without per-product ticket counting, revenue is each register's Caixa
                        ' Local total plus any signed-account Saida for the same register,
                        ' movement and coupon (0 when none match). People come from [Número
                        ' Pessoas]. Rows flagged Sangria, Repique or Crédito Pendura are excluded.
                        ' Replace turns 'Ã' into 'A' in sector names.
                        If Not Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                            SQL2 = "INSERT INTO [Visualiza Resumo] ([Caixa], [Computador], [Setor], [Faturamento], [Pessoas]) " & _
                            "SELECT " & _
                            "C.[Nº Caixa] 'Caixa', @Computador, " & _
                            "Replace(C.Setor,'Ã','A') 'Setor', " & _
                            "SUM(C.[Valor Total]) + ISNULL(SUM(A.[Saida]), 0) 'Faturamento', " & _
                            "SUM([Número Pessoas]) 'Pessoas' " & _
                            "FROM [" & Computador & "].[" & BancoDadosLocal & "].dbo.[Caixa Local] C " & _
                            "LEFT OUTER JOIN [" & ServidorDados & "].[" & BancoDados & _
                            "].dbo.[Conta Corrente Assinada] A ON C.[Nº Caixa] = A.[Nº Caixa] AND C.[Gravar em Moviment] = A.[Gravar em Moviment] AND C.[Nº Cupom] = A.[Nº Cupom] " & _
                            "WHERE C.[Sangria] = 0 AND C.[Repique] = 0 AND C.[Crédito Pendura] = 0 " & _
                            "GROUP BY C.[Nº Caixa], C.[Gravar em Moviment], C.[Setor]"
                        Else
                            ' Product mode: revenue is quantity times price of non-composition
                            ' lines. People are the summed quantities of products whose server
                            ' Estoque row has Contabilizar_Ticket_medio = 1, matched by register,
                            ' movement and sector, with 0 when none match.
                            SQL2 = "INSERT INTO [Visualiza Resumo] ([Caixa], [Computador], [Setor], [Faturamento], [Pessoas]) " & vbNewLine
                            SQL2 = SQL2 & "SELECT" & vbNewLine
                            SQL2 = SQL2 & "   P.[Nº Caixa] 'Caixa', " & vbNewLine
                            SQL2 = SQL2 & "   @Computador, " & vbNewLine
                            SQL2 = SQL2 & "   Replace(P.Setor,'Ã','A') 'Setor', " & vbNewLine
                            SQL2 = SQL2 & "   SUM(P.[Quantidade] * P.[Preço]) 'Faturamento', " & vbNewLine
                            SQL2 = SQL2 & "   Isnull((SELECT SUM(R.[Quantidade]) 'Pessoas' FROM [" & Computador & "].[" & BancoDadosLocal & "].dbo.[Produto Local] R INNER JOIN [" & ServidorDados & _
                                "].[" & BancoDados & _
                                "].dbo.[Estoque] E ON R.[Código Produto]=E.[Código Produto] And R.[Loja]=E.[Loja] WHERE E.[Contabilizar_Ticket_medio]=1 AND R.[Composição] = 0 And R.[Nº Caixa]=P.[Nº Caixa] And R.[Gravar em Moviment]=P.[Gravar em Moviment] And R.[Setor]=P.[Setor]),0) 'Pessoas' " & vbNewLine
                            SQL2 = SQL2 & "FROM " & vbNewLine
                            SQL2 = SQL2 & "   [" & Computador & "].[" & BancoDadosLocal & "].dbo.[Produto Local] P " & vbNewLine
                            SQL2 = SQL2 & "WHERE " & vbNewLine
                            SQL2 = SQL2 & "   P.[Composição] = 0" & vbNewLine
                            SQL2 = SQL2 & "GROUP BY " & vbNewLine
                            SQL2 = SQL2 & "   P.[Nº Caixa], P.[Gravar em Moviment], P.[Setor]" & vbNewLine
                        End If
                        cmd2 = New SqlClient.SqlCommand(SQL2, ConnectionDB2)
                        cmd2.Parameters.Add("@Computador", SqlDbType.VarChar).Value = CStr(DataReader(0))

                        ' Each computer's INSERT runs on its own connection, and any error is
                        ' caught here, so one failing computer does not stop the loop; the Finally
                        ' block closes the connection after each pass.
                        Try
                            'Open connection.
                            ConnectionDB2.Open()

                            DataReader2 = cmd2.ExecuteReader()
                        Catch ex As Exception
                        Finally
                            ConnectionDB2.Close()
                        End Try

                    End If

                End If

            End While

            ' The SELECT list, GROUP BY and ORDER BY follow the same two check boxes. With both
            ' checked, the query groups and orders by Computador, Setor. With one checked, it uses
            ' only that column. With none, it has no GROUP BY and returns a single total row.
            SQL = "SELECT " & vbTab
            If chkCaixa.Checked Then
                SQL = SQL & "[Computador], "
            End If
            If chkSetor.Checked Then
                SQL = SQL & "[Setor], "
            End If
            SQL = SQL & vbTab & "SUM([Faturamento]) 'Faturamento', "
            SQL = SQL & vbTab & "SUM([Pessoas]) 'Pessoas', "
            ' Average ticket is revenue divided by people. A people sum of 0 becomes NULL, which
            ' makes the division NULL, and Isnull then gives 0. For example, 300 over 4 people
            ' gives 75, and 300 over 0 people gives 0.
            SQL = SQL & vbTab & "Isnull(SUM([Faturamento]) / case When SUM([Pessoas])=0 then null Else SUM([Pessoas]) end,0)  'Ticket Medio' "
            SQL = SQL & "FROM "
            SQL = SQL & vbTab & "[Visualiza Resumo] "
            If chkCaixa.Checked Or chkSetor.Checked Then
                SQL = SQL & "GROUP BY "
                If chkCaixa.Checked Then
                    If chkSetor.Checked Then
                        SQL = SQL & "[Computador], "
                    Else
                        SQL = SQL & "[Computador] "
                    End If
                End If
                If chkSetor.Checked Then
                    SQL = SQL & "[Setor] "
                End If
                SQL = SQL & "ORDER BY "
                If chkCaixa.Checked Then
                    If chkSetor.Checked Then
                        SQL = SQL & "[Computador], "
                    Else
                        SQL = SQL & "[Computador] "
                    End If
                End If
                If chkSetor.Checked Then
                    SQL = SQL & "[Setor]"
                End If
            End If
            ds = New DataSet
            ds = RetornaDataSet(ConexaoDadosLocal, SQL, False)
            ' Clearing DataSource first makes the grid rebind even when the same kind of table
            ' comes back.
            GridControl2.DataSource = Nothing
            GridControl2.DataSource = ds.Tables(0)

            ' DataRowCount is used as a Boolean, so any nonzero row count moves focus to the grid.
            If GridView1.DataRowCount Then
                GridControl2.Focus()
            End If

            Retorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closes only the outer reader and connection; the per-computer connections are closed
            ' inside the loop.
            If DataReader IsNot Nothing Then DataReader.Close()
            If ConnectionDB IsNot Nothing Then ConnectionDB.Close()
            PbAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

        Return Retorno

    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click

        Try

            Call CloseFRM()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' Escape closes the form the same way as the exit picture.
            If e.KeyCode = Keys.Escape Then
                Call CloseFRM()

                e.Handled = False
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub CloseFRM()

        Try

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping

        Try

            ' Expands every group as soon as grouping ends, so grouped rows show without needing
            ' to be expanded by hand.
            GridView1.ExpandAllGroups()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try

            ' Disabled first so the load runs once per start; ColunaAjusta re-enables it for the
            ' next refresh.
            Timer1.Enabled = False

            If Not LoadFrm() Then
                Me.Close()
                Exit Try
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ColunaAjusta()

        Try

            If CarregandoTela = False Then
                PbAguarde.Visible = True
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                Application.DoEvents()

                ' Unbinds the grid and clears old grouping and group summaries before the columns
                ' are repositioned.
                GridControl2.DataSource = Nothing

                GridView1.ClearGrouping()
                GridView1.GroupSummary.Clear()

                Dim ColunaAgrupada As Integer = 0
                Dim ColunaAtual As Integer = 0
                ' With both boxes checked, the Caixa column becomes the grid's group level and is
                ' hidden, so Setor shows inside each computer group. With only Caixa checked,
                ' Caixa is an ordinary first column.
                If chkCaixa.Checked Then
                    ColCaixa.Visible = True
                    If chkSetor.Checked Then
                        ColCaixa.GroupIndex = ColunaAgrupada
                        ColCaixa.Group()
                        ColCaixa.Visible = False
                        ColunaAgrupada = ColunaAgrupada + 1
                    Else
                        ColCaixa.VisibleIndex = ColunaAtual
                        ColunaAtual = ColunaAtual + 1
                    End If
                Else
                    ColCaixa.Visible = False
                End If
                ' The rest follow in order. For example, with only Setor checked: Setor 0,
                ' Faturamento 1, Pessoas 2, Ticket Medio 3. With both checked, Setor also starts
                ' at 0 because Caixa became the group.
                If chkSetor.Checked Then
                    ColSetor.VisibleIndex = ColunaAtual
                    ColunaAtual = ColunaAtual + 1
                Else
                    ColSetor.Visible = False
                End If
                ColFaturamento.VisibleIndex = ColunaAtual
                ColunaAtual = ColunaAtual + 1
                ColPessoas.VisibleIndex = ColunaAtual
                ColunaAtual = ColunaAtual + 1
                ColTicketMedio.VisibleIndex = ColunaAtual
                ColunaAtual = ColunaAtual + 1
                GridView1.OptionsView.ShowGroupedColumns = False

                GridView1.RefreshData()

                ' Starts the deferred reload, so the data is fetched again under the new layout.
                Timer1.Enabled = True
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Both check boxes share this handler, so either change reapplies the layout and reloads the
    ''' data.
    ''' </summary>
    Private Sub chkCaixa_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCaixa.CheckedChanged, chkSetor.CheckedChanged

        Try

            ColunaAjusta()

        Catch ex As Exception

        End Try

    End Sub

End Class
