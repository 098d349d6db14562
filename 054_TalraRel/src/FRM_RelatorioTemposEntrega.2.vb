' Builds a delivery-time report for a chosen date range and set of stores, with one table averaged
' per neighbourhood and one per salesperson within each neighbourhood. On load the form registers
' its skin, then PageLoad resets the dates and either fills the store grid or hides it. Filtrar
' turns the checked stores and delivery-type boxes into SQL filter text. It stores the date bounds
' and store filters in shared fields, runs the two queries and converts each minute average into a
' TimeSpan before binding. Clicks and Enter/Up/Down in GridView1 call CarregaProdutos, which
' reuses those fields, so Filtrar must have run first.
Imports Util.Conversoes
Imports ClassesMisterChefNet

Partial Public Class FRM_RelatorioTemposEntrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Metodo Responsavel por Preparar os componente do FORM Para ser iniciado
    ''' </summary>
    ''' <remarks></remarks>
    Private Function PageLoad() As Boolean

        ' Stays False unless every step completes; the Load handler closes the form when False
        ' comes back.
        Dim ret As Boolean = False
        ' Any exception is shown and recorded by the Catch, and the method then returns False.
        Try
            '-----------------------------------------------
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Comissoes"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            '-------------------------------------------
            LimpaCampos()
            '-----------------------------------------------
            Me.Cursor = Cursors.WaitCursor
            '-----------------------------------------
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' With the multi-store licence the user picks stores from the grid. Without it the
            ' panel is hidden, and Filtrar falls back to ClasseFuncoesGerais.ConfigLoja.
            If FuncoesDados.Licenca_Multilojas Then

                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)

            Else

                OutlookPanelLojas.Visible = False
            End If
            '----------------------------------------
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            '----------------------------------
            MarcaDesmarca()

            ' Reached only on success; on an exception the Catch leaves the cursor as it was.
            Me.Cursor = Cursors.Default

            ret = True

        Catch ex As Exception
            ' The message is shown first, then the same text is passed on for recording.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
        Return ret

    End Function
    ''' <summary>
    ''' Metodo Limpa os campos de entrada do Usuário
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LimpaCampos()

        ' Both editors are set to today, so the default report covers a single day.
        Try

            ' Formatting Now as a short date and parsing it back drops the time part, which leaves
            ' today at midnight.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)

            txtDataFim.DateTime = CDate(Now.ToShortDateString)

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after both grids have been filled. An invalid period, an empty store
    ''' choice or an exception all leave it False.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim ret As Boolean = False
        Try
            Me.Cursor = Cursors.WaitCursor
            ' ver se o período escolhido como maior ou menor que o permitido
            If FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                Me.Cursor = Cursors.Default
                txtDataInicio.Focus()
                Exit Function
            End If
            ' The waiting label is shown, and DoEvents lets it repaint before the blocking queries
            ' start.
            lblAguarde.Visible = True
            '--------------------------------------------
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' The per-salesperson grid is cleared first, so results from an earlier run do not
            ' remain on screen if this run fails.
            LimpaProdutos()
            '--------------------------------------------

            SelecaoLojasC = ""
            SelecaoLojas = ""

            Dim i As Integer

            If FuncoesDados.Licenca_Multilojas Then
                ' A store counts only when the display text of its Marcar cell is exactly
                ' "Checked". Each code passes through Converters.Formata_Numerico_Dados and is
                ' joined with "or".
                For i = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            ' The parenthesis is opened for the first checked store and closed
                            ' only after the loop. For example, if stores 1 and 3 are checked and
                            ' the formatter returns 1 and 3, the result becomes "(C.Loja =1 or
                            ' C.Loja =3)".
                            SelecaoLojasC = "(C.Loja =" & Converters.Formata_Numerico_Dados(GridView5.GetRowCellDisplayText(i, "Código Loja"))
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & Converters.Formata_Numerico_Dados(GridView5.GetRowCellDisplayText(i, "Código Loja"))
                        End If
                    End If
                Next
            Else
                ' In single-store mode the filter always holds exactly one store, so it can never
                ' be empty.
                SelecaoLojasC = "(C.Loja =" & ClasseFuncoesGerais.ConfigLoja
            End If


            ' This can only happen in multi-store mode with no row checked.
            If SelecaoLojasC = "" Then
                lblAguarde.Visible = False
                Me.Cursor = Cursors.Default
                Application.DoEvents()
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' The parentheses keep the "or" chain together when it is and-ed with the date and
            ' type conditions. Without them, "a and b or c" would drop the date limits for later
            ' stores.
            SelecaoLojasC = SelecaoLojasC & ")"
            ' SelecaoLojas is the same filter without the alias, such as "(Loja =1 or Loja =3)".
            ' The correlated subqueries use it, and so does CarregaProdutos.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            ' The start bound is set to 00:00:00 of the first day and the end bound to 23:59:59 of
            ' the last, so both days are included in full. The returned text is placed as-is
            ' inside convert(DATETIME, …, 102).
            FuncoesDados.arzDataUmRelatorio = FuncoesDados.Formata_DataRelatorios_Dados_ST(txtDataInicio.DateTime.ToShortDateString, " 00:00:00")
            FuncoesDados.arzDataDoisRelatorio = FuncoesDados.Formata_DataRelatorios_Dados_ST(txtDataFim.DateTime.ToShortDateString, " 23:59:59")

            Dim SelecaoTipoEntrega, SelecaoTipoEntreC As String
            SelecaoTipoEntrega = ""
            SelecaoTipoEntreC = ""
            ' Each checked box adds a clause that ends in "and", so the string can be put directly
            ' in front of the store filter. When neither box is checked it stays empty and adds no
            ' delivery-type condition.
            If ChkSalao.Checked Then

                SelecaoTipoEntrega = SelecaoTipoEntrega & "  Entrega=0 and Balcão=0 and "
                SelecaoTipoEntreC = SelecaoTipoEntreC & " C.Entrega=0 and C.Balcão=0 and "
            End If
            If ChkEntrega.Checked Then
                SelecaoTipoEntrega = SelecaoTipoEntrega & " Entrega=1 and "
                SelecaoTipoEntreC = SelecaoTipoEntreC & " C.Entrega=1 and "
            End If

            Dim SQL As String

            SQL = ""

            SQL &= "select  Clientes.Bairro AS Bairro,"
            SQL &= "AVG(Comissões.[Tempo Total Entrega]) AS 'Entrega Total',"
            SQL &= "AVG(Comissões.[Tempo Entrega]) AS 'Entrega Viagem',"
            SQL &= "AVG(Comissões.[Tempo Entrega]-Comissões.[Tempo Preparo]) AS 'Viagem Ida',"
            SQL &= "AVG(Comissões.[Tempo Total Entrega]-Comissões.[Tempo Preparo]) AS 'Viagem Ida/Volta',"
            SQL &= "AVG(Comissões.[Tempo Preparo]) AS 'Preparo',"
            SQL &= "AVG(Comissões.[Tempo Combinado]) AS 'Combinado',"
            SQL &= "AVG(Comissões.[Tempo Entrega]-Comissões.[Tempo Combinado]) AS 'Diferença Real'"

            ' The join matches customers on both code and store, because customer codes are only
            ' matched together with their store.
            SQL &= " from Comissões INNER JOIN Clientes ON Comissões.[Código Cliente] = Clientes.[Código Cliente] AND Comissões.Loja = Clientes.Loja"
            SQL &= " Where Repique=0 and [retirada balcão]=0 and [Tempo Entrega]>0 "
            SQL &= " and [Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & Replace(SelecaoLojasC, "C.", "Comissões.")

            SQL &= " group by Clientes.Bairro"


            ' The procedure must return Bairro and the seven averages, in minutes, under the
            ' column names read below. The delivery-type and store filters go in as one quoted
            ' string with the Comissões prefix.
            SQL = "EXEC [Proc_Rel_36_TempoEntrega] " & FuncoesDados.arzDataUmRelatorio & "," & FuncoesDados.arzDataDoisRelatorio & ",'" & Replace(SelecaoTipoEntreC & SelecaoLojasC, "C.", "Comissões.") & "'"
            FuncoesDados.Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", SQL)

            ' The loop below is shared by both result sets; dr and I1 are reused for the second
            ' one.
            Dim dr As DataRow
            Dim I1 As Integer

            ' The procedure's result comes back with its averages in minutes; dt is rebuilt beside
            ' it with TimeSpan columns so the grid shows times.
            Dim dtCli As DataTable = FuncoesDados.ComCLS.GetDataTable(FuncoesDados.ConexaoFuncoesDados, SQL, True)
            Dim dt As New DataTable

            dt.Columns.Add(New DataColumn("Bairro", GetType(String)))
            dt.Columns.Add(New DataColumn("Entrega Total", GetType(System.TimeSpan)))
            dt.Columns.Add(New DataColumn("Entrega Viagem", GetType(System.TimeSpan)))
            dt.Columns.Add(New DataColumn("Viagem Ida", GetType(System.TimeSpan)))
            dt.Columns.Add(New DataColumn("Viagem Ida/Volta", GetType(System.TimeSpan)))
            dt.Columns.Add(New DataColumn("Preparo", GetType(System.TimeSpan)))
            dt.Columns.Add(New DataColumn("Combinado", GetType(System.TimeSpan)))
            dt.Columns.Add(New DataColumn("Diferença Real", GetType(System.TimeSpan)))

            ' The row is added before its cells are filled. TimeSpan.FromMinutes receives the raw
            ' column value, so 12.5 becomes 00:12:30. A DBNull average cannot be converted, and
            ' that lands in the Catch and stops the report.
            For I1 = 0 To dtCli.Rows.Count - 1

                dr = dt.NewRow()
                dt.Rows.Add(dr)

                dr("Bairro") = dtCli.Rows(I1)("Bairro").ToString
                dr("Entrega Total") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Entrega Total"))
                dr("Entrega Viagem") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Entrega Viagem"))
                dr("Viagem Ida") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Viagem Ida"))
                dr("Viagem Ida/Volta") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Viagem Ida/Volta"))
                dr("Preparo") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Preparo"))
                dr("Combinado") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Combinado"))
                dr("Diferença Real") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Diferença Real"))

            Next

            ' GridControl2 gets the per-neighbourhood table. The empty-result check that follows
            ' reads GridView1.
            GridControl2.DataSource = dt

            Me.Cursor = Cursors.Default

            If GridView1.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                txtDataInicio.Focus()
            End If

            'por vendedores

            SQL = ""

            SQL &= "select  Clientes.Bairro,C.[Código Vendedor],"
            ' Nome Funcionário is selected without aggregation, so it must also appear in the
            ' group by below.
            SQL &= "[Nome Funcionário] 'Nome Vendedor', "
            ' Atendimentos counts every delivery coupon of the salesperson, including those with
            ' zero Tempo Total Entrega. The averages below keep only rows with Tempo Total Entrega
            ' > 0. Each subquery is tied to the outer row by salesperson code and, through
            ' FiltroBairro, by the customer's neighbourhood, in the chosen stores and dates.
            Dim FiltroBairro As String = " and exists (select 1 from Clientes CL where CL.[Código Cliente]=Comissões.[Código Cliente] and CL.Loja=Comissões.Loja and CL.Bairro=Clientes.Bairro) "
            ' Inside each subquery the unprefixed SelecaoLojas and column names bind to that
            ' subquery's own Comissões. Only C.[Código Vendedor] and, through FiltroBairro,
            ' Clientes.Bairro point back to the outer row. The delivery-type filter is applied
            ' only to the outer query.
            SQL &= "(Select Count([Nº Cupom]) from [Comissões] where  Entrega=1 and  [Código Vendedor]=C.[Código Vendedor] and Repique=0  " _
                   & "   and [Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )               'Atendimentos',"

            SQL &= "(Select AVG(Comissões.[Tempo Total Entrega]) from [Comissões] where  Entrega=1 and  [Código Vendedor]=C.[Código Vendedor]  and Repique=0  " _
                & " AND [Tempo Total Entrega]>0 " _
                   & " and [Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Entrega Total',"


            SQL &= "(Select AVG(Comissões.[Tempo Entrega]) from [Comissões] where  Entrega=1 and  [Código Vendedor]=C.[Código Vendedor]  and Repique=0  " _
                & " AND [Tempo Total Entrega]>0 " _
                & " and [Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Entrega Viagem',"

            SQL &= "(Select AVG(Comissões.[Tempo Entrega]-Comissões.[Tempo Preparo])  from [Comissões] where  Entrega=1 and  [Código Vendedor]=C.[Código Vendedor]  and Repique=0  " _
                   & " AND [Tempo Total Entrega]>0  and [Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Viagem Ida',"

            SQL &= "(Select AVG(Comissões.[Tempo Total Entrega]-Comissões.[Tempo Preparo])  from [Comissões] where  Entrega=1 and  [Código Vendedor]=C.[Código Vendedor]  and Repique=0  " _
                  & " AND [Tempo Total Entrega]>0  and [Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Viagem Ida/Volta',"


            SQL &= "(Select AVG(Comissões.[Tempo Preparo])   from [Comissões] where  Entrega=1 and  [Código Vendedor]=C.[Código Vendedor]  and Repique=0  " _
                  & " AND [Tempo Total Entrega]>0  and [Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Preparo',"

            SQL &= "(Select AVG(Comissões.[Tempo Combinado])   from [Comissões] where  Entrega=1 and  [Código Vendedor]=C.[Código Vendedor]  and Repique=0  " _
                   & " AND [Tempo Total Entrega]>0  and [Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Combinado',"
            SQL &= "(Select AVG(Comissões.[Tempo Entrega]-Comissões.[Tempo Combinado])    from [Comissões] where  Entrega=1 and  [Código Vendedor]=C.[Código Vendedor]  and Repique=0  " _
                   & " AND [Tempo Total Entrega]>0  and [Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Diferença Real'"


            ' The outer Comissões takes the alias C, which keeps it apart from the unaliased
            ' Comissões inside each subquery.
            SQL &= " from [Comissões] C "

            SQL &= " inner join [Funcionários] "
            SQL &= " ON C.[Código Vendedor]=[Funcionários].[Código Funcionário] and "
            SQL &= " C.[Loja]=[Funcionários].[Loja] INNER JOIN  Clientes ON C.[Código Cliente] = Clientes.[Código Cliente] AND C.Loja = Clientes.Loja"

            ' SelecaoTipoEntreC comes first because it either is empty or ends in "and". Only
            ' delivery rows with a recorded total time produce a group.
            SQL &= " Where " & SelecaoTipoEntreC & "C.Entrega=1 and  C.[Tempo Total Entrega]>0 and C.Repique=0 "
            SQL &= " and C.[Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND C.[Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojasC

            ' Grouping is by neighbourhood and salesperson, so a salesperson gets one row per
            ' neighbourhood.
            SQL &= " group by Clientes.Bairro,C.[Código Vendedor],[Nome Funcionário]"


            FuncoesDados.Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", SQL)

            ' The same conversion applies here: Atendimentos is kept as text, and every average
            ' goes through TimeSpan.FromMinutes, so a DBNull there also ends in the Catch.
            dtCli = FuncoesDados.ComCLS.GetDataTable(FuncoesDados.ConexaoFuncoesDados, SQL, True)
            dt = New DataTable

            dt.Columns.Add(New DataColumn("Bairro", GetType(String)))
            dt.Columns.Add(New DataColumn("Código Vendedor", GetType(String)))
            dt.Columns.Add(New DataColumn("Atendimentos", GetType(String)))
            dt.Columns.Add(New DataColumn("Entrega Total", GetType(System.TimeSpan)))
            dt.Columns.Add(New DataColumn("Entrega Viagem", GetType(System.TimeSpan)))
            dt.Columns.Add(New DataColumn("Viagem Ida", GetType(System.TimeSpan)))
            dt.Columns.Add(New DataColumn("Viagem Ida/Volta", GetType(System.TimeSpan)))
            dt.Columns.Add(New DataColumn("Preparo", GetType(System.TimeSpan)))
            dt.Columns.Add(New DataColumn("Combinado", GetType(System.TimeSpan)))
            dt.Columns.Add(New DataColumn("Diferença Real", GetType(System.TimeSpan)))


            For I1 = 0 To dtCli.Rows.Count - 1

                dr = dt.NewRow()
                dt.Rows.Add(dr)

                dr("Bairro") = dtCli.Rows(I1)("Bairro").ToString
                dr("Código Vendedor") = dtCli.Rows(I1)("Código Vendedor").ToString

                dr("Atendimentos") = dtCli.Rows(I1)("Atendimentos").ToString
                dr("Entrega Total") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Entrega Total"))
                dr("Entrega Viagem") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Entrega Viagem"))
                dr("Viagem Ida") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Viagem Ida"))
                dr("Viagem Ida/Volta") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Viagem Ida/Volta"))
                dr("Preparo") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Preparo"))
                dr("Combinado") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Combinado"))
                dr("Diferença Real") = TimeSpan.FromMinutes(dtCli.Rows(I1)("Diferença Real"))

            Next

            ' GridControl1 gets the per-salesperson table, and the check below reads GridView2.
            ' CarregaProdutos later replaces this same DataSource.
            GridControl1.DataSource = dt

            Me.Cursor = Cursors.Default

            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                txtDataInicio.Focus()
            End If

            lblAguarde.Visible = False

            Me.Cursor = Cursors.Default
            '--------------------------------------------
            Application.DoEvents()
            ' Reaching this line means both queries ran and both grids were bound, even if they
            ' came back empty.
            ret = True
        Catch ex As Exception
            ' On failure the waiting label and cursor are reset here, since the normal path that
            ' restores them was skipped.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Escape closes the form through FechaTela; exceptions are swallowed silently.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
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
    ''' Metodo que fecha o formulário, limpando as informaçoes
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FechaTela()
        Try
            ' The dates are reset before closing. Any error in either step is ignored.
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Groups are expanded each time grouping ends, so grouped rows stay visible without manual
    ''' expansion.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        GridView1.ExpandAllGroups()
    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FRM_RelatorioTemposEntrega_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The skin assembly is registered before PageLoad runs, so the custom skin is available
        ' when the controls are set up.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        '=======================================================================================================
        If Me.PageLoad = False Then
            Me.Close()
            Exit Sub
        End If
        '------------------------------------

        Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click

    End Sub


    ''' <summary>
    ''' An empty view shows a message and loads nothing. Enter, Up and Down reload the products
    ''' using the focused row.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView1.KeyDown
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            CarregaProdutos(True)

        End If
    End Sub
    ''' <summary>
    ''' Called by Filtrar before new queries run.
    ''' </summary>
    Public Sub LimpaProdutos()

        GridControl1.DataSource = Nothing


    End Sub
    ''' <summary>
    ''' With Atendente True the query is limited to the waiter whose code is in the focused row of
    ''' GridView1. With False all waiters in the chosen stores and dates are included. Both callers
    ''' here pass True.
    ''' </summary>
    Public Sub CarregaProdutos(ByVal Atendente As Boolean)
        Dim SQL As String
        Try
            ' Produto and Funcionários both have a Loja column, so the store filter must be
            ' qualified. The InStr guard stops repeated calls from producing
            ' "Produto.Produto.Loja". Filtrar resets SelecaoLojas, so a new filter run starts
            ' unqualified again.
            If InStr(SelecaoLojas, "Produto.Loja") = 0 Then
                SelecaoLojas = Replace(SelecaoLojas, "Loja", "Produto.Loja")
            End If

            If Atendente Then

                ' Only items with Cobrar Serviço = 1 are included. The date bounds are the ones
                ' left by the last Filtrar, so before any filter run they hold whatever those
                ' shared fields contained.
                SQL = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário],sum(Quantidade) 'Quantidade',sum(Quantidade*preço) 'Valor' from [Produto] inner join [Funcionários] on [Garçom]=[Código Funcionário] and [Produto].Loja=[Funcionários].Loja where Garçom=" & Converters.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Vendedor")) _
                          & "  AND [Cobrar Serviço]=1               and [Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojas _
                & " Group by [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário] "
            Else
                SQL = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário],sum(Quantidade) 'Quantidade',sum(Quantidade*preço) 'Valor' from [Produto] inner join [Funcionários] on [Garçom]=[Código Funcionário] and [Produto].Loja=[Funcionários].Loja where [Cobrar Serviço]=1               and [Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojas _
                & " Group by [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário] "
            End If


            FuncoesDados.Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", SQL)

            ' The grid is filled inside CarregaGridTotalLocal. A False result simply ends the
            ' method, since nothing follows it.
            If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, SQL, Configuracoes.Config.TemWEB) = False Then Exit Sub

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated

    End Sub

    ''' <summary>
    ''' Clicking a row loads products for the focused salesperson, after the same empty-view guard
    ''' as the key handler.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.Click


        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        CarregaProdutos(True)

    End Sub


    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        GridView2.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' The button's result is discarded; Filtrar reports its own problems through message boxes.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Keeps the store list's groups expanded so every store row can be checked.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub
End Class
