' Runs a delivery-time report. Filtrar checks the period and turns the ticked stores (or the
' configured store) and the Salão/Entrega boxes into SQL fragments. It then fills two grids: one
' with average times per customer neighbourhood and one per neighbourhood and attendant. Clicking
' or moving in GridView1 calls CarregaProdutos, which reuses the store filter and date strings
' Filtrar left in shared variables, so Filtrar must run first. The two print routines preview a
' grid with a page footer, swapping those date variables for the date box text while they run.
Imports TalraRel.FuncoesBancoSelleRioNet
Imports TalraRel.FuncoesDados
Imports TalraRel.funcoes_plus
Partial Public Class FRM_RelatorioTemposEntrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every step finishes without an exception, because the result is set
    ''' last inside Try; the Load handler closes the form on False.
    ''' </summary>
    Private Function PageLoad() As Boolean
        UsarCLS.RotinaErro = "PageLoad1"
        PageLoad = False
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Comissoes"
            UsarCLS.ExeProgramaErro = "TalraRel"
            ' Resets both date boxes to today before the store grid is loaded.
            LimpaCampos()
            Cursor = Cursors.WaitCursor
            ' The date boxes stay disabled while the store list loads and are enabled again
            ' afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' With the multi-store license the store grid is filled for selection; otherwise the
            ' panel is hidden and Filtrar uses UsarCLS.ConfigLoja instead.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' Sets every store row's Marcar cell to the current MarcarTodos value and flips the
            ' flag and caption, so the next button click does the opposite.
            MarcaDesmarca()
            Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            ' On any error PageLoad stays False and the message is passed to both UsarCLS error
            ' routines.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            ' Now.ToShortDateString drops the time, so the boxes hold today's date at midnight
            ' once the text is converted back to a date.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after both grids load. It stops early with False on an invalid period, on
    ''' no store chosen or on a failed grid load.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim Select1, Comando1 As String
        Dim contar As Integer
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Filtrar = False
        Try
            Cursor = Cursors.WaitCursor
            ' An invalid period restores the cursor and returns focus to the start date without
            ' touching the grids.
            If Not UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                Cursor = Cursors.Default
                txtDataInicio.Focus()
                Exit Function
            End If
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the wait indicator and cursor paint before the queries block the UI
            ' thread.
            Application.DoEvents()
            ' Clears GridControl1 so an earlier result is not left on screen if this run stops
            ' part way.
            LimpaProdutos()
            ' Both store filters are shared with CarregaProdutos, so they are rebuilt from scratch
            ' on each run.
            SelecaoLojasC = ""
            SelecaoLojas = ""
            If Licenca_Multilojas Then
                ' Builds an OR list from the ticked rows' store codes as displayed. For stores 1
                ' and 3 ticked it yields "(C.Loja =1 or C.Loja =3", and the closing parenthesis is
                ' added below.
                For contar = 0 To GridView5.DataRowCount - 1 Step 1
                    If GridView5.GetRowCellDisplayText(contar, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(contar, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(contar, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja
            End If
            ' An empty filter means no store row was ticked, so no query is run and the user is
            ' sent back to the store grid.
            If SelecaoLojasC = "" Then
                PbAguarde.Visible = False
                Cursor = Cursors.Default
                System.Windows.Forms.Application.DoEvents()
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If
            SelecaoLojasC = SelecaoLojasC & ")"
            ' SelecaoLojas is the same list without the alias, e.g. (Loja =1 or Loja =3), used by
            ' the subqueries and by CarregaProdutos.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")
            ' The start and end dates get 00:00:00 and 23:59:59, so the range covers both whole
            ' days. The results are pasted straight into CONVERT with style 102.
            arzDataUmRelatorio = Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, " 00:00:00")
            arzDataDoisRelatorio = Formata_DataRelatorios_Dados_ST(txtDataFim.Text, " 23:59:59")
            Dim Selecao1 As String = ""
            Dim Selecao2 As String = ""
            ' Each ticked box appends conditions that end in "and", so the fixed conditions that
            ' follow complete the clause; with neither box ticked nothing is added.
            If ChkSalao.Checked Then
                Selecao1 = Selecao1 & "  Entrega=0 and Balcão=0 and "
                Selecao2 = Selecao2 & " C.Entrega=0 and C.Balcão=0 and "
            End If

            If ChkEntrega.Checked Then
                Selecao1 = Selecao1 & " Entrega=1 and "
                Selecao2 = Selecao2 & " C.Entrega=1 and "
            End If

            ' The first query gives one row per customer neighbourhood with average times. It only
            ' counts non-Repique, non-counter-pickup rows with a positive Tempo Entrega, in the
            ' period and the chosen stores.
            Select1 = ""
            Select1 = Select1 & "select  Clientes.Bairro AS Bairro,"
            Select1 = Select1 & "AVG(Comissões.[Tempo Total Entrega]) AS 'Entrega Total',"
            Select1 = Select1 & "AVG(Comissões.[Tempo Entrega]) AS 'Entrega Viagem',"
            ' Take a row with Tempo Entrega 40, Tempo Preparo 15, Tempo Total Entrega 55 and Tempo
            ' Combinado 45. It gives Viagem Ida 25, Viagem Ida/Volta 40 and Diferença Real -5, and
            ' AVG averages these per-row values within each neighbourhood.
            Select1 = Select1 & "AVG(Comissões.[Tempo Entrega]-Comissões.[Tempo Preparo]) AS 'Viagem Ida',"
            Select1 = Select1 & "AVG(Comissões.[Tempo Total Entrega]-Comissões.[Tempo Preparo]) AS 'Viagem Ida/Volta',"
            Select1 = Select1 & "AVG(Comissões.[Tempo Preparo]) AS 'Preparo',"
            Select1 = Select1 & "AVG(Comissões.[Tempo Combinado]) AS 'Combinado',"
            Select1 = Select1 & "AVG(Comissões.[Tempo Entrega]-Comissões.[Tempo Combinado]) AS 'Diferença Real'"
            ' Joining on both the client code and Loja keeps a client code from matching a
            ' customer of another store.
            Select1 = Select1 & " from Comissões INNER JOIN Clientes ON Comissões.[Código Cliente] = Clientes.[Código Cliente] AND Comissões.Loja = Clientes.Loja"
            ' Selecao2 is written with the C. alias, and this query has no alias, so the prefix is
            ' swapped for the table name.
            Select1 = Select1 & " Where " & Replace(Selecao2, "C.", "Comissões.") & "Repique=0 and [retirada balcão]=0 and [Tempo Entrega]>0 "
            Comando1 = Select1 & " and [Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & Replace(SelecaoLojasC, "C.", "Comissões.") & ""
            Comando1 = Comando1 & " group by Clientes.Bairro"
            ' Each command is written to the same text file before it runs.
            Grava_Arquivo_Texto("c:\ms\sellerionet\comando.txt", Comando1)
            ' A False result ends the run with the wait indicator hidden and the second query
            ' never executed.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, Comando1, UsarCLS.TemWEB) Then
                PbAguarde.Visible = False
                Cursor = Cursors.Default
                System.Windows.Forms.Application.DoEvents()
                Exit Function
            End If
            Cursor = Cursors.Default
            ' An empty result is only reported, and the second query still runs.
            If GridView1.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, UsarCLS.paf_nome)
                txtDataInicio.Focus()
            End If
            Select1 = ""
            ' The second query gives one row per neighbourhood and attendant. Each figure comes
            ' from a correlated subquery keyed on the outer C.[Código Vendedor].
            Select1 = Select1 & "select  Clientes.Bairro,C.[Código Vendedor],"
            Select1 = Select1 & "[Nome Funcionário] 'Nome Vendedor', "
            ' The per-attendant subqueries filter by attendant, period, stores and, through
            ' FiltroBairro, the Bairro of the outer row. They use SelecaoLojas, the form without the
            ' "C." prefix, so Loja resolves to the inner Comissões rather than the outer row.
            Dim FiltroBairro As String = " and exists (select 1 from Clientes CL where CL.[Código Cliente]=Comissões.[Código Cliente] and CL.Loja=Comissões.Loja and CL.Bairro=Clientes.Bairro) "
            ' Atendimentos counts delivery coupons without the Tempo Total Entrega>0 test that the
            ' averages use, so it can be larger than the number of rows behind the averages.
            Select1 = Select1 & "(Select Count([Nº Cupom]) from [Comissões] where  Entrega=1 and  [Código Vendedor]=C.[Código Vendedor]"
            Select1 = Select1 & " and Repique=0     and [Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )               'Atendimentos',"
            ' The averages always require Entrega=1 and do not include Selecao2, so the Salão and
            ' Entrega boxes only affect which outer rows appear.
            Select1 = Select1 & "(Select AVG(Comissões.[Tempo Total Entrega]) from [Comissões] where  Entrega=1 and  [Código Vendedor]=C.[Código Vendedor] "
            Select1 = Select1 & " and Repique=0   AND [Tempo Total Entrega]>0 "
            Select1 = Select1 & " and [Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Entrega Total',"
            Select1 = Select1 & "(Select AVG(Comissões.[Tempo Entrega]) from [Comissões] where  Entrega=1 and  [Código Vendedor]=C.[Código Vendedor] "
            Select1 = Select1 & " and Repique=0   AND [Tempo Total Entrega]>0 "
            Select1 = Select1 & " and [Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Entrega Viagem',"
            Select1 = Select1 & "(Select AVG(Comissões.[Tempo Entrega]-Comissões.[Tempo Preparo])  from [Comissões] where  Entrega=1 and  "
            Select1 = Select1 & "[Código Vendedor]=C.[Código Vendedor]  and Repique=0   AND [Tempo Total Entrega]>0 "
            Select1 = Select1 & " and [Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Viagem Ida',"
            Select1 = Select1 & "(Select AVG(Comissões.[Tempo Total Entrega]-Comissões.[Tempo Preparo])  from [Comissões] where  Entrega=1 and  "
            Select1 = Select1 & "[Código Vendedor]=C.[Código Vendedor]  and Repique=0   AND [Tempo Total Entrega]>0 "
            Select1 = Select1 & " and [Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Viagem Ida/Volta',"
            Select1 = Select1 & "(Select AVG(Comissões.[Tempo Preparo])   from [Comissões] where  Entrega=1 and  "
            Select1 = Select1 & "[Código Vendedor]=C.[Código Vendedor]  and Repique=0   AND [Tempo Total Entrega]>0 "
            Select1 = Select1 & " and [Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Preparo',"
            Select1 = Select1 & "(Select AVG(Comissões.[Tempo Combinado])   from [Comissões] where  Entrega=1 and  "
            Select1 = Select1 & "[Código Vendedor]=C.[Código Vendedor]  and Repique=0   AND [Tempo Total Entrega]>0 "
            Select1 = Select1 & " and [Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Combinado',"
            Select1 = Select1 & "(Select AVG(Comissões.[Tempo Entrega]-Comissões.[Tempo Combinado])    from [Comissões] where  Entrega=1 and  "
            Select1 = Select1 & "[Código Vendedor]=C.[Código Vendedor]  and Repique=0   AND [Tempo Total Entrega]>0 "
            Select1 = Select1 & " and [Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & FiltroBairro & " )'Diferença Real'"
            ' The subqueries and SelecaoLojasC correlate against the outer alias C, so the alias
            ' name must stay in step with them.
            Select1 = Select1 & " from [Comissões] C "
            Select1 = Select1 & " inner join [Funcionários] "
            Select1 = Select1 & " ON C.[Código Vendedor]=[Funcionários].[Código Funcionário] and "
            Select1 = Select1 & " C.[Loja]=[Funcionários].[Loja] INNER JOIN  Clientes ON C.[Código Cliente] = Clientes.[Código Cliente] AND C.Loja = Clientes.Loja"
            ' The outer query only decides which attendant and neighbourhood rows appear; like
            ' the subqueries, it leaves out Repique rows.
            Select1 = Select1 & " Where " & Selecao2 & "C.Entrega=1 and  C.[Tempo Total Entrega]>0 and C.Repique=0 "
            ' Here SelecaoLojasC keeps its C. prefix, which matches the outer alias.
            Comando1 = Select1 & " and C.[Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND C.[Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojasC & ""

            ' Grouping is by neighbourhood and attendant, so one attendant takes one row per
            ' neighbourhood.
            Comando1 = Comando1 & " group by Clientes.Bairro,C.[Código Vendedor],[Nome Funcionário]"
            Grava_Arquivo_Texto("c:\ms\sellerionet\comando.txt", Comando1)
            ' On failure the run ends with the wait indicator hidden and Filtrar returning False.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, Comando1, UsarCLS.TemWEB) Then
                PbAguarde.Visible = False
                Cursor = Cursors.Default
                System.Windows.Forms.Application.DoEvents()
                Exit Function

            End If

            Cursor = Cursors.Default
            ' Both empty-result checks can each show a message in the same run.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, UsarCLS.paf_nome)
                txtDataInicio.Focus()
            End If
            PbAguarde.Visible = False
            Cursor = Cursors.Default
            System.Windows.Forms.Application.DoEvents()
            Filtrar = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            ' Errors while closing are ignored.
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form by the same route as the close button.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FechaTela()
        Try
            ' Resets the dates to today before closing.
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        ' Keeps every group expanded after the user regroups the grid.
        GridView1.ExpandAllGroups()
    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoes.Click
    End Sub

    Private Sub FRM_RelatorioTemposEntrega_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A failed PageLoad closes the form at once.
        If Not PageLoad() Then Me.Close() : Exit Sub
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click

    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        ' On an empty grid the key shows a message instead of querying.
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If
        ' Enter, Up and Down reload the product list for the focused row.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            CarregaProdutos(True)
        End If
    End Sub
    ''' <summary>
    ''' GridControl1 is filled both by Filtrar's attendant query and by CarregaProdutos.
    ''' </summary>
    Public Sub LimpaProdutos()
        GridControl1.DataSource = Nothing
    End Sub
    ''' <summary>
    ''' Fills GridControl1 with quantity and value (Quantidade times preço) per product and
    ''' attendant for items with Cobrar Serviço=1. It uses the period and stores of the last Filtrar
    ''' run and replaces whatever the grid held. With Atendente True it is limited to the attendant
    ''' in GridView1's focused row.
    ''' </summary>
    Public Sub CarregaProdutos(ByVal Atendente As Boolean)
        Dim CommandoSQL As String
        Try
            ' Prefixes Loja with the Produto table, e.g. (Loja =1) becomes (Produto.Loja =1). The
            ' InStr test stops a repeat call from producing Produto.Produto.Loja, and the change
            ' stays in SelecaoLojas until Filtrar rebuilds it.
            If InStr(SelecaoLojas, "Produto.Loja") = 0 Then
                SelecaoLojas = Replace(SelecaoLojas, "Loja", "Produto.Loja")
            End If
            If Atendente Then
                ' The attendant code is read from the focused row's display text and passed
                ' through Formata_Numerico_Dados before it goes into the SQL.
                CommandoSQL = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário],sum(Quantidade) 'Quantidade',sum(Quantidade*preço) 'Valor' from [Produto] inner join [Funcionários] on [Garçom]=[Código Funcionário] and [Produto].Loja=[Funcionários].Loja where Garçom=" & UsarCLS.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Vendedor")) & "  AND [Cobrar Serviço]=1               and [Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & " Group by [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário] "
            Else
                CommandoSQL = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário],sum(Quantidade) 'Quantidade',sum(Quantidade*preço) 'Valor' from [Produto] inner join [Funcionários] on [Garçom]=[Código Funcionário] and [Produto].Loja=[Funcionários].Loja where [Cobrar Serviço]=1               and [Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & " Group by [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário] "
            End If
            Grava_Arquivo_Texto("c:\ms\sellerionet\comando.txt", CommandoSQL)
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, CommandoSQL, UsarCLS.TemWEB) Then Exit Sub
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated

    End Sub

    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If
        ' A click on a non-empty grid also loads the focused attendant's products.
        CarregaProdutos(True)
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        ' The Boolean result is ignored; Filtrar shows its own messages on the paths it handles.
        Filtrar()

    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub

    Private Sub PbMenuImprimeComissoes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeComissoes.Click
        ImprimeComissoes()
    End Sub

    ''' <summary>
    ''' Previews GridControl1 under a "Produtos por atendente" title. It only runs when GridView2
    ''' has rows, and Finally restores the shared date strings even when the preview throws.
    ''' </summary>
    Public Sub ImprimeProdutos()
        Dim PGH As DevExpress.XtraPrinting.PageHeaderFooter
        Dim PF As DevExpress.XtraPrinting.PageFooterArea
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        Dim brick As DevExpress.XtraPrinting.BrickGraphics
        Dim DataUmFiltro As String = arzDataUmRelatorio
        Dim DataDoisFiltro As String = arzDataDoisRelatorio
        Try
            Dim Link1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            Link1.Component = GridControl1
            TituloRelatorio = "Produtos por atendente"
            ' When both boxes are ticked, both suffixes are appended to the title.
            If ChkEntrega.Checked Then
                TituloRelatorio = TituloRelatorio & " - Somente Entregas"
            End If
            If ChkSalao.Checked Then
                TituloRelatorio = TituloRelatorio & " - Somente Salão"
            End If
            ' Replaces the query-form dates that Filtrar set with the text of the date boxes.
            ' CarregaProdutos reads these same variables, so they are put back after the preview.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' The header handler is attached before CreateDocument, which builds the pages while
            ' the swapped date text and Figura are in place.
            AddHandler Link1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            PF = New DevExpress.XtraPrinting.PageFooterArea()
            ' Page numbers use the printing system's [Page #] and [Pages #] placeholders. Only the
            ' footer side is set, because the header side of PageHeaderFooter is Nothing.
            PF.Content.Add("Página [Page #] of [Pages #]")
            PF.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            PGH = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PF)
            Figura = PictureBox1.Image
            Link1.PageHeaderFooter = PGH
            Link1.Margins.Bottom = 70
            Link1.Margins.Top = 110
            Link1.CreateDocument()
            ' ShowPreviewDialog is modal, so the printing system is disposed only after the
            ' preview window closes.
            Link1.ShowPreviewDialog()
            Link1.PrintingSystem.Dispose()
            Link1.Dispose()

        Catch ex As Exception
            ' Errors here go to a plain message box rather than to the UsarCLS error routines.
            MsgBox("Erro: " & ex.Message)
        Finally
            ' Restores the values Filtrar built so that a later CarregaProdutos still receives
            ' them.
            arzDataUmRelatorio = DataUmFiltro
            arzDataDoisRelatorio = DataDoisFiltro
        End Try
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Follows the same preview steps as ImprimeProdutos but prints GridControl2 under "Comissões
    ''' por período", with a top margin of 100, and requires rows in GridView1.
    ''' </summary>
    Public Sub ImprimeComissoes()
        Dim PGH As DevExpress.XtraPrinting.PageHeaderFooter
        Dim PF As DevExpress.XtraPrinting.PageFooterArea
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        Dim brick As DevExpress.XtraPrinting.BrickGraphics
        Dim DataUmFiltro As String = arzDataUmRelatorio
        Dim DataDoisFiltro As String = arzDataDoisRelatorio
        Try
            Dim Link1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            Link1.Component = GridControl2
            TituloRelatorio = "Comissões por período"
            If ChkEntrega.Checked Then
                TituloRelatorio = TituloRelatorio & " - Somente Entregas"
            End If
            If ChkSalao.Checked Then
                TituloRelatorio = TituloRelatorio & " - Somente Salão"
            End If
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler Link1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            PF = New DevExpress.XtraPrinting.PageFooterArea()
            PF.Content.Add("Página [Page #] of [Pages #]")
            PF.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            PGH = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PF)
            Figura = PictureBox1.Image
            Link1.PageHeaderFooter = PGH
            Link1.Margins.Bottom = 70
            Link1.Margins.Top = 100
            Link1.CreateDocument()
            Link1.ShowPreviewDialog()
            Link1.PrintingSystem.Dispose()
            Link1.Dispose()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        Finally
            arzDataUmRelatorio = DataUmFiltro
            arzDataDoisRelatorio = DataDoisFiltro
        End Try
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' The first paint of the form moves focus to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioTemposEntrega_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Unhooking the handler first means later repaints do not pull focus back to the start
            ' date.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioTemposEntrega_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub
    ''' <summary>
    ''' Applies the current MarcarTodos to every store row, then flips it so the button alternates.
    ''' The caption names what the next click will do.
    ''' </summary>
    Public Sub MarcaDesmarca()
        For CI As Integer = 0 To GridView5.DataRowCount - 1
            GridView5.SetRowCellValue(CI, "Marcar", MarcarTodos)
        Next
        If MarcarTodos Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
        Else
            btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True
        End If
    End Sub

    Private Sub PowerButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportar.Click

    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click

    End Sub

End Class
