' Builds a revenue and guest-count summary per register PC and sector and shows it in a DevExpress
' grid. Loading the form or toggling either checkbox runs ColunaAjusta, which lays out the grid
' columns and then enables Timer1. The timer tick calls LoadFrm and ExibeResumo, so the query runs
' only after the triggering event has returned. ExibeResumo empties the local [Visualiza Resumo]
' table and refills it with one INSERT...SELECT over linked servers for each reachable PC that
' CaixasemUso_Select lists. It then aggregates that table by the checked groupings into the grid,
' and a failed load closes the form.
#Region "Imports"
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet
Imports DevExpress.XtraBars
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.BancoDados.Util
Imports FuncoesDados
#End Region

Public Class FRM_Visualiza_Resumo

#Region "Declarações"
    ''' <summary>
    ''' Assigned only by PreparaDataset; ExibeResumo binds its own DataSet to the grid instead.
    ''' </summary>
    Private ds As DataSet
    Private dt As DataTable
#End Region

    ''' <summary>
    ''' Registers the skin assembly, then runs ColunaAjusta, which starts the first data load
    ''' through Timer1; exceptions are swallowed so the form still opens.
    ''' </summary>
    Private Sub FRM_ResumoMovimentoCasa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            ColunaAjusta()
        Catch ex As Exception

        End Try
    End Sub

#Region "Carrega Tela"

    ''' <summary>
    ''' Returns True only when ExibeResumo completed; an exception is shown and yields False, which
    ''' makes Timer1_Tick close the form.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        Dim res As Boolean = False

        Try
            If ExibeResumo() Then '' Funções de Movimento
                res = True
            Else
                res = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return res

    End Function


#End Region

#Region "Preparando Dataset"

    ''' <summary>
    ''' Builds a fresh table named "Tabela" with five columns; on error it shows and logs the
    ''' message and returns False.
    ''' </summary>
    Private Function PreparaDataset() As Boolean

        Dim res As Boolean = False

        Try
            ' Columns created without a DataType default to String.
            dt = New DataTable
            ds = New DataSet
            ds.Tables.Clear()
            dt.TableName = "Tabela"

            'Caixa
            Dim DColumn_NomeComputador As DataColumn = New DataColumn
            DColumn_NomeComputador.ColumnName = "Caixa"
            dt.Columns.Add(DColumn_NomeComputador)

            'Setor
            Dim DColumn_Setor As DataColumn = New DataColumn
            DColumn_Setor.ColumnName = "Setor"
            dt.Columns.Add(DColumn_Setor)

            'Faturamento
            Dim DColumn_Faturamento As DataColumn = New DataColumn
            DColumn_Faturamento.ColumnName = "Faturamento"
            dt.Columns.Add(DColumn_Faturamento)

            'Pessoas
            Dim DColumn_Pessoas As DataColumn = New DataColumn
            DColumn_Pessoas.ColumnName = "Pessoas"
            dt.Columns.Add(DColumn_Pessoas)

            'Ticket Medio
            Dim DColumn_TicketMedio As DataColumn = New DataColumn
            DColumn_TicketMedio.ColumnName = "Ticket Medio"
            dt.Columns.Add(DColumn_TicketMedio)

            res = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return res
    End Function
#End Region

#Region "Preenche o Dataset"

    ''' <summary>
    ''' Returns True when the summary was bound to the grid; a failed delete, an invalid main linked
    ''' server or any exception returns False.
    ''' </summary>
    Private Function ExibeResumo() As Boolean

        Dim resultado As Boolean = False
        Dim Dr As SqlClient.SqlDataReader = Nothing
        Dim Conn As SqlClient.SqlConnection = Nothing
        Try
            Dim comando As SqlClient.SqlCommand
            Dim Dr1 As SqlClient.SqlDataReader
            Dim Sql As String
            Dim NomeServidor As String
            Dim MyDataSet As DataSet

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Lets the wait label and cursor repaint before the blocking database work starts.
            Application.DoEvents()

            Conn = New SqlClient.SqlConnection(Configuracoes.Config.ConexaoDados)

            'Faturamento
            comando = New SqlClient.SqlCommand("Execute CaixasemUso_Select ", Conn)

            Conn.Open()
            ' This reader stays open for the whole loop, so each INSERT uses its own connection,
            ' because a connection with an open reader cannot run another command.
            Dr = comando.ExecuteReader()

            '' Deletar dados da tabela antes da atualização
            If Not DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, _
                                         "DELETE FROM [Visualiza Resumo]", False, True, False) Then
                ' The Finally block still closes the reader, disposes the connection and restores
                ' the cursor on this early return.
                Return False
            End If

            ' Both INSERT variants join tables on the main data server, so it must be usable as a
            ' linked server from the local database.
            If Not LinkedServer.linkedValida(Configuracoes.Config.ServidorDados, Configuracoes.Config.ConexaoDadosLocal) Then
                Return False
            End If

            While Dr.Read()
                ' Column 0 of each row is the PC name; the server name used in the online check
                ' and in the FROM clause is derived from it and the local instance setting.
                NomeServidor = Configuracoes.Config.TestarInstancia(Configuracoes.Config.InstanciaDadosLocal, Dr(0).ToString)

                '' Apenas computadores online
                If Not ComCLS.ConexaoRemotaPC(NomeServidor) Then
                    ' Offline PCs are skipped and add no rows to the summary.
                    Continue While
                End If

                ' A PC whose linked server fails validation is also skipped without any message.
                If LinkedServer.linkedValida(Dr(0), Configuracoes.Config.ConexaoDadosLocal) Then
                    Dim ConnOrigem As New SqlConnection(Configuracoes.Config.ConexaoDadosLocal)
                    Dim comandoOrigem As String = ""

                    ' When the setting is off, revenue is the Valor Total of register rows that
                    ' are not Sangria, Repique or Crédito Pendura, plus any Saida from matching
                    ' Conta Corrente Assinada rows (same caixa, Gravar em Moviment and cupom).
                    ' Rows are grouped by caixa, Gravar em Moviment and sector. Closing brackets
                    ' in the server name are doubled so the name stays inside its [ ] delimiters.
                    If Not Configuracoes.Config.Config_Controle_Contabilizar_Ticket_Medio_Produto Then
#Region "OLD"

                        'inclusão dos pagamentos de Faturamento
                        comandoOrigem = "INSERT INTO [Visualiza Resumo] " & _
                                        "(" & _
                                        "[Caixa], [Computador], [Setor], [Faturamento], [Pessoas]" & _
                                        ") " & _
                                        "SELECT " & _
                                        "C.[Nº Caixa] 'Caixa', @Computador, Replace(C.Setor,'Ã','A') 'Setor', SUM(C.[Valor Total]) + " & _
                                        "ISNULL(SUM(A.[Saida]), 0) 'Faturamento', SUM([Número Pessoas]) 'Pessoas' " & _
                                        "FROM [" & Replace(NomeServidor, "]", "]]") & "].[" & Configuracoes.Config.BancoDadosLocal & "].dbo.[Caixa Local] C " & _
                                        "LEFT OUTER JOIN [" & Configuracoes.Config.ServidorDados & "].[" & Configuracoes.Config.BancoDados & "].dbo.[Conta Corrente Assinada] A ON " & _
                                        "C.[Nº Caixa] = A.[Nº Caixa] AND C.[Gravar em Moviment] = A.[Gravar em Moviment] AND " & _
                                        "C.[Nº Cupom] = A.[Nº Cupom] " & _
                                        "WHERE C.[Sangria] = 0 AND C.[Repique] = 0 AND C.[Crédito Pendura] = 0 " & _
                                        "GROUP BY C.[Nº Caixa], C.[Gravar em Moviment], C.[Setor]"

#End Region

                    Else

                        ' With this setting on, revenue is quantity times price of the
                        ' non-composition products, and guests are the quantities of products
                        ' flagged for ticket averaging, matched by the outer row's Caixa, Setor
                        ' and Gravar em Moviment.
                        comandoOrigem = "INSERT INTO [Visualiza Resumo] " & _
                                       "(" & _
                                       "[Caixa], [Computador], [Setor], [Faturamento], [Pessoas]" & _
                                       ") " & vbCrLf
                        comandoOrigem &= "SELECT" & vbCrLf
                        comandoOrigem &= "   P.[Nº Caixa] 'Caixa', " & vbCrLf
                        comandoOrigem &= "   @Computador, " & vbCrLf
                        ' Both variants store the sector with each Ã replaced by A.
                        comandoOrigem &= "   Replace(P.Setor,'Ã','A') 'Setor', " & vbCrLf
                        ' Example: items 2 × 15.00 and 1 × 10.00 in one group give Faturamento
                        ' 40.00.
                        comandoOrigem &= "   SUM(P.[Quantidade] * P.[Preço]) 'Faturamento', " & vbCrLf
                        ' IsNull turns a group with no flagged products into 0 Pessoas; two
                        ' flagged items with quantities 3 and 1 give 4.
                        comandoOrigem &= "   Isnull((SELECT SUM(R.[Quantidade]) 'Pessoas' FROM [" & Replace(NomeServidor, "]", "]]") & "].[" & Configuracoes.Config.BancoDadosLocal & "].dbo.[Produto Local] R " & _
                                            "INNER JOIN [" & Configuracoes.Config.ServidorDados & "].[" & Configuracoes.Config.BancoDados & "].dbo.[Estoque] E " & _
                                            "ON R.[Código Produto]=E.[Código Produto] And R.[Loja]=E.[Loja] " & _
                                            "WHERE E.[Contabilizar_Ticket_medio]=1 AND R.[Composição] = 0 And R.[Nº Caixa]=P.[Nº Caixa] And R.[Setor]=P.[Setor] And R.[Gravar em Moviment]=P.[Gravar em Moviment]),0) 'Pessoas' " & vbCrLf
                        comandoOrigem &= "FROM " & vbCrLf
                        comandoOrigem &= "   [" & Replace(NomeServidor, "]", "]]") & "].[" & Configuracoes.Config.BancoDadosLocal & "].dbo.[Produto Local] P " & vbCrLf
                        comandoOrigem &= "WHERE " & vbCrLf
                        ' The outer revenue uses the same Composição = 0 filter as the guest
                        ' subquery.
                        comandoOrigem &= "   P.[Composição] = 0" & vbCrLf
                        comandoOrigem &= "GROUP BY " & vbCrLf
                        comandoOrigem &= "   P.[Nº Caixa], P.[Gravar em Moviment], P.[Setor]" & vbCrLf

                    End If

                    Dim commOrigem As New SqlCommand(comandoOrigem, _
                                                     ConnOrigem)
                    ' Computador stores the PC name as listed in column 0, not the resolved server
                    ' name.
                    commOrigem.Parameters.AddWithValue("@Computador", Dr.Item(0).ToString)

                    Try
                        ConnOrigem.Open()
                        ' ExecuteReader is what runs the INSERT; no rows are read, and any failure
                        ' for this PC is swallowed so the loop moves on to the next PC.
                        Dr1 = commOrigem.ExecuteReader()
                        ConnOrigem.Close()
                    Catch ex As Exception

                    Finally
                        ConnOrigem.Close()
                    End Try

                End If
            End While

            ' The summary query's SELECT, GROUP BY and ORDER BY lists follow the two checkboxes,
            ' so the grid columns set by ColunaAjusta match the result.
            Sql = "SELECT " & vbTab

            If chkCaixa.Checked Then
                ' The Caixa checkbox groups by the [Computador] column, not by [Caixa].
                Sql &= "[Computador], "
            End If

            If chkSetor.Checked Then
                Sql &= "[Setor], "
            End If

            Sql &= vbTab & "SUM([Faturamento]) 'Faturamento', "
            Sql &= vbTab & "SUM([Pessoas]) 'Pessoas', "
            ' The CASE turns zero guests into a NULL divisor, so the division gives NULL and
            ' IsNull returns 0. Example: 300 over 12 guests gives 25; 300 over 0 gives 0.
            Sql &= vbTab & "Isnull(SUM([Faturamento]) / case When SUM([Pessoas])=0 then null Else SUM([Pessoas]) end,0)  'Ticket Medio' "
            Sql &= "FROM "
            Sql &= vbTab & "[Visualiza Resumo] "

            ' With neither box checked there is no GROUP BY, and the result is one row of totals
            ' over the whole table.
            If chkCaixa.Checked Or chkSetor.Checked Then

                Sql &= "GROUP BY "

                If chkCaixa.Checked Then
                    ' A comma follows Computador only when Setor comes after it in the same list.
                    If chkSetor.Checked Then
                        Sql &= "[Computador], "
                    Else
                        Sql &= "[Computador] "
                    End If
                End If

                If chkSetor.Checked Then
                    Sql &= "[Setor] "
                End If

                Sql &= "ORDER BY "

                If chkCaixa.Checked Then
                    If chkSetor.Checked Then
                        Sql &= "[Computador], "
                    Else
                        Sql &= "[Computador] "
                    End If
                End If

                If chkSetor.Checked Then
                    Sql &= "[Setor]"
                End If

            End If

            MyDataSet = New DataSet
            ' The aggregate is read from the local copy that the loop above rebuilt.
            MyDataSet = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDadosLocal, Sql, False, True)

            GridControl2.DataSource = Nothing
            GridControl2.DataSource = MyDataSet.Tables(0)

            ' The grid takes focus only when the query returned rows.
            If GridView1.DataRowCount <> 0 Then
                GridControl2.Focus()
            End If

            resultado = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, including the early returns, so the reader and connection are
            ' released and the wait state is cleared.
            If Dr IsNot Nothing Then Dr.Close()
            If Conn IsNot Nothing Then Conn.Dispose()
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

        Return resultado

    End Function
#End Region

#Region "Botão Fechar"

    ''' <summary>
    ''' Escape closes the form; every other key is ignored.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            Else
                Exit Sub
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
#End Region

    ''' <summary>
    ''' Expands every group after grouping, so rows under each Caixa group are visible without
    ''' manual expanding.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The timer is disabled first, so each enable from ColunaAjusta produces exactly one load; a
    ''' failed load closes the form.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False

            If Not LoadFrm() Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub 'Carrega os dados e apresenta na tela

    ''' <summary>
    ''' While True, ColunaAjusta returns without changing the grid or starting a load.
    ''' </summary>
    Private CarregandoTela As Boolean = False

    ''' <summary>
    ''' Resets the grid, lays out the columns for the checkbox state, then enables Timer1 to reload
    ''' the data. Example: with both boxes checked, Caixa becomes group 0 and is hidden, Setor gets
    ''' index 0 and Faturamento, Pessoas and Ticket Medio get 1 to 3. With only Caixa checked, Caixa
    ''' is at 0 and the value columns are at 1 to 3.
    ''' </summary>
    Private Sub ColunaAjusta()
        Dim QTD_GROUPofColunas As Integer = 0
        Dim QTD_VISIBLE_INDEXofColunas As Integer = 0

        Try

            If CarregandoTela = True Then Exit Sub

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()


            ' Unbinds the old result so rows from the previous layout are not shown until the
            ' reload finishes.
            GridControl2.DataSource = Nothing

            GridView1.ClearGrouping()
            GridView1.GroupSummary.Clear()


            If chkCaixa.Checked Then
                ColCaixa.Visible = True

                If chkSetor.Checked = False Then
                    ColCaixa.VisibleIndex = QTD_VISIBLE_INDEXofColunas
                    QTD_VISIBLE_INDEXofColunas = QTD_VISIBLE_INDEXofColunas + 1
                Else
                    ColCaixa.GroupIndex = QTD_GROUPofColunas
                    ColCaixa.Group()
                    ColCaixa.Visible = False
                    QTD_GROUPofColunas = QTD_GROUPofColunas + 1
                End If
            Else
                ColCaixa.Visible = False
            End If

            If chkSetor.Checked = False Then
                ColSetor.Visible = False
            Else
                ColSetor.VisibleIndex = QTD_VISIBLE_INDEXofColunas
                QTD_VISIBLE_INDEXofColunas = QTD_VISIBLE_INDEXofColunas + 1

            End If

            ColFaturamento.VisibleIndex = QTD_VISIBLE_INDEXofColunas
            QTD_VISIBLE_INDEXofColunas = QTD_VISIBLE_INDEXofColunas + 1
            ColPessoas.VisibleIndex = QTD_VISIBLE_INDEXofColunas
            QTD_VISIBLE_INDEXofColunas = QTD_VISIBLE_INDEXofColunas + 1
            ColTicketMedio.VisibleIndex = QTD_VISIBLE_INDEXofColunas
            QTD_VISIBLE_INDEXofColunas = QTD_VISIBLE_INDEXofColunas + 1

            ' Grouped columns are hidden, so Caixa appears only in the group rows.
            GridView1.OptionsView.ShowGroupedColumns = False

            GridView1.RefreshData()
            ' The actual query runs on the next Timer1 tick.
            Timer1.Enabled = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handles both checkboxes, so every toggle rebuilds the layout and reruns the full per-PC
    ''' collection.
    ''' </summary>
    Private Sub chkCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCaixa.CheckedChanged, chkSetor.CheckedChanged
        Try
            ColunaAjusta()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

End Class
