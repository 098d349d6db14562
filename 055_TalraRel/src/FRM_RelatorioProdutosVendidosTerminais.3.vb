' Builds a report of products sold per terminal, with one value column for each marked terminal
' and a Total column. PreparaDataset fills a checkable terminal list from the distinct terminal
' numbers in Produto. Numbers above 31 are labelled as cashiers, so 33 becomes "Caixa 2". It then
' rebuilds the Terminal<n> columns of GridView2 to match that list. Filtrar builds one SQL query
' whose per-terminal aliases carry the same Terminal<n> names, so the marked rows must not change
' between building the columns and running the query. Filtrar sets the shared store filters and
' date bounds, which CarregaProdutos reuses later.
Partial Public Class FRM_RelatorioProdutosVendidosTerminais
    Inherits DevExpress.XtraEditors.XtraForm

    Public Function PreparaDataset() As Boolean
        ' The wait indicator is shown, and DoEvents lets it paint before the query blocks the UI
        ' thread.
        PbAguarde.visible = True
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' Both objects are recreated on every call, so a rebuild never keeps rows or columns from
        ' the previous terminal list.
        DataSET_Terminais = New DataSet
        DataTABLE_Terminais = New DataTable


        '--------------------------------- Preparando a Coleção de Linhas
        ' Obtem informações para tabela
        DataSET_Terminais.Tables.Clear()
        DataTABLE_Terminais.TableName = "Pedido"

        ' Column types follow AdicionaColuna's codes: 4 is Boolean for the checkbox, 1 is Decimal
        ' for the number and 2 is String for the label.
        AdicionaColuna(DataTABLE_Terminais, "Marcar", 4)
        AdicionaColuna(DataTABLE_Terminais, "Terminal", 1)
        AdicionaColuna(DataTABLE_Terminais, "Nome Terminal", 2)

        DataSET_Terminais.Tables.Add(DataTABLE_Terminais)

        Dim myDsProcura As New DataSet
        ' Without ChkCaixas only terminal numbers below 32 are listed. With it, every non-null
        ' number is listed, including cashiers from 32 upward.
        If ChkCaixas.Checked = False Then
            myDsProcura = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Select Distinct([Nº Terminal]) from Produto where [Nº Terminal]<32 order by [Nº Terminal]", UsarCLS.TemWEB)
        Else
            myDsProcura = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Select Distinct([Nº Terminal]) from Produto Where [Nº Terminal]is not null  order by [Nº Terminal]", UsarCLS.TemWEB)
        End If
        ChkXTerminais.Checked = True
        ' The old columns are removed before the new table is bound, so the lookup reads the
        ' terminal rows GridView1 shows at that moment. Those are the ones whose columns exist.
        RemoveColunasProvisorias()
        Try
            Dim i As Integer
            For i = 0 To myDsProcura.Tables(0).Rows.Count - 1
                If IsDBNull(myDsProcura.Tables(0).Rows(i).Item(0)) = True Then
                    ' A null terminal number becomes terminal 0; the "0" text is converted to the
                    ' Integer parameter.
                    AdicionaValorColuna(DataSET_Terminais, True, "0")
                Else
                    ' Every terminal is added already marked, so after a rebuild every listed
                    ' terminal gets a column.
                    AdicionaValorColuna(DataSET_Terminais, True, CInt(myDsProcura.Tables(0).Rows(i).Item(0)))
                End If
            Next
            GridControlTerminal.DataSource = DataSET_Terminais.Tables(0)
            If Not myDsProcura Is Nothing Then myDsProcura.Dispose()
        Catch ex As Exception
            ' If the query result has no table or a row fails, the list is left unbound, but the
            ' columns are still rebuilt below from whatever GridView1 then shows.
            GridControlTerminal.DataSource = Nothing
        End Try
        AdicionaColunasTerminais()

        Dim Erro As Boolean = True
        PbAguarde.Visible = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Application.DoEvents()
        ' Returns True on every path, and PageLoad ignores the result.
        Return Erro
    End Function

    ''' <summary>
    ''' Appends one row to the first table of the dataset and derives the label from the number: 5
    ''' gives "Terminal 5" and 33 gives "Caixa 2", which is 33 - 31. The row goes through the form
    ''' field ItemDataRow.
    ''' </summary>
    Public Function AdicionaValorColuna(ByVal DataSet1 As DataSet, ByVal Marcar As Boolean, ByVal Terminal As Integer)
        ItemDataRow = DataSet1.Tables(0).newRow
        ItemDataRow.Item("Marcar") = Marcar
        ItemDataRow.Item("Terminal") = Terminal
        If Terminal > 31 Then
            ItemDataRow.Item("Nome Terminal") = "Caixa " & Terminal - 31
        Else
            ItemDataRow.Item("Nome Terminal") = "Terminal " & Terminal
        End If
        DataSet1.Tables(0).Rows.Add(ItemDataRow)
    End Function

    ''' <summary>
    ''' Adds a typed column: 1 is Decimal, 2 is String, 3 is DateTime and 4 is Boolean. Any other
    ''' code leaves the DataColumn default type, String. Returns False without rethrowing if
    ''' Columns.Add fails, for example on a duplicate name.
    ''' </summary>
    Public Function AdicionaColuna(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        Try
            Dim NewColumn As DataColumn
            AdicionaColuna = False
            NewColumn = New DataColumn
            NewColumn.ColumnName = Coluna
            If Tipo = 1 Then
                NewColumn.DataType = System.Type.GetType("System.Decimal")
            ElseIf Tipo = 2 Then
                NewColumn.DataType = System.Type.GetType("System.String")
            ElseIf Tipo = 3 Then
                NewColumn.DataType = System.Type.GetType("System.DateTime")
            ElseIf Tipo = 4 Then
                NewColumn.DataType = System.Type.GetType("System.Boolean")
            End If
            Datatable1.Columns.Add(NewColumn)
            AdicionaColuna = True
        Catch ex As Exception
        End Try
    End Function

    '                 PageLoad
    '-----------------------------------------------
    Private Function PageLoad() As Boolean
        ' Stays False unless the whole sequence completes, and the Load handler closes the form on
        ' False.
        PageLoad = False
        ' These UsarCLS fields name the routine, form and program that the error helpers in the
        ' Catch block report.
        UsarCLS.rotinaerro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Comissoes"
            UsarCLS.ExeProgramaErro = "TalraRel"
            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor
            ' The date editors stay disabled while the store list loads and are re-enabled
            ' afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' Only a multi-store licence shows the store panel. Without it, Filtrar filters by the
            ' configured store alone.
            If Licenca_Multilojas = True Then
                Me.OutlookPanelLojas.Visible = True
                CheckEdit1.Enabled = True
                CarregaLojasRelatorios(GridControlLojas)
                ToNaLoja(GridView5)
            Else
                Me.OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            PreparaDataset()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Return True
        Catch ex As Exception
            ' The error is both shown and logged, and the function then returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    '                 LimpaCampos
    '-----------------------------------------------
    Private Sub LimpaCampos()
        Try
            ' ToShortDateString drops the time, and the text is converted back to a date, so both
            ' editors start at midnight today.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    '                 FuncoesDados - Filtrar
    '-----------------------------------------------
    Private Function Filtrar() As Boolean
        ' Returns False on a bad period, on no store selected, on a failed grid load or on an
        ' exception. It returns True otherwise, even when no rows come back.
        Filtrar = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Try
            Me.Cursor = Cursors.WaitCursor
            ' An invalid period ends the routine with focus on the start date.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                txtDataInicio.Focus()
                Exit Function
            Else
                SelecaoLojasC = ""
                SelecaoLojas = ""
                Dim i As Integer

                If Licenca_Multilojas = True Then
                    ' Marked stores are joined into an OR chain. Marking stores 1 and 3 gives
                    ' "(C.Loja =1 or C.Loja =3", and the closing parenthesis is added once below.
                    For i = 0 To Me.GridView5.DataRowCount - 1
                        ' The Boolean cell is tested through its display text, which reads
                        ' "Checked" for a marked row.
                        If Me.GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                            If SelecaoLojasC = "" Then
                                SelecaoLojasC = "(C.Loja =" & Me.GridView5.GetRowCellDisplayText(i, "Código Loja")
                            Else
                                SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & Me.GridView5.GetRowCellDisplayText(i, "Código Loja")
                            End If
                        End If
                    Next
                Else
                    SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja
                End If
                ' An empty chain means no store row was marked, so the query is not built.
                If SelecaoLojasC = "" Then
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
                    GridControlLojas.Focus()
                    Exit Function
                End If
                SelecaoLojasC = SelecaoLojasC & ")"
                ' The same filter without the "C." alias, "(Loja =1 or Loja =3)", is used in the
                ' subqueries, which read Produto without an alias.
                SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

                ' Bounds cover whole days, from 00:00:00 on the start date to 23:59:59 on the end
                ' date. The returned text goes directly inside convert(DATETIME, ..., 102) with no
                ' added quotes.
                arzDataUmRelatorio = Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, " 00:00:00")
                arzDataDoisRelatorio = Formata_DataRelatorios_Dados_ST(txtDataFim.Text, " 23:59:59")

                Dim Comando As String = ""
                Comando = Comando & "Select C.[Código Produto],C.[Nome Produto],C.Grupo,C.Subgrupo,"
                ' ComandoTerminal holds the date and store conditions that each per-terminal
                ' subquery repeats.
                Dim ComandoTerminal As String = "[Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas
                Dim ContaTerminal As Integer = 0
                Dim Terminal As String = ""
                ' Each marked terminal adds a correlated subquery that sums the current product,
                ' group and subgroup on that terminal. Terminal 5 yields a column aliased
                ' 'Terminal5', matching the FieldName set in AdicionaColunasTerminais. Each
                ' subquery ends with a comma, which the Total column below follows.
                For i = 0 To Me.GridView1.DataRowCount - 1
                    If Me.GridView1.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        ContaTerminal = ContaTerminal + 1
                        ' ChkQtde chooses summed quantity. Otherwise the sum is quantity times
                        ' price, and the same choice applies to Total.
                        If ChkQtde.Checked = True Then
                            Comando = Comando & " (Select Sum(Quantidade) from Produto where [Nº Terminal]=" & Me.GridView1.GetRowCellDisplayText(i, "Terminal") & "  AND [Código Produto]=C.[Código Produto] and " & ComandoTerminal & " and [Grupo] = C.Grupo and [SubGrupo] = C.SubGrupo and [Composição] = 0)  'Terminal" & Me.GridView1.GetRowCellDisplayText(i, "Terminal") & "',"
                        Else
                            Comando = Comando & " (Select Sum(Quantidade*Preço) from Produto where [Nº Terminal]=" & Me.GridView1.GetRowCellDisplayText(i, "Terminal") & "  AND [Código Produto]=C.[Código Produto] and " & ComandoTerminal & " and [Grupo] = C.Grupo and [SubGrupo] = C.SubGrupo and [Composição] = 0)  'Terminal" & Me.GridView1.GetRowCellDisplayText(i, "Terminal") & "',"
                        End If
                        ' Collects the terminal condition. Terminals 5 and 7 give "(C.[Nº
                        ' Terminal]=5 or C.[Nº Terminal]=7)".
                        If Terminal = "" Then
                            Terminal = Terminal & "(C.[Nº Terminal]=" & Me.GridView1.GetRowCellDisplayText(i, "Terminal")
                        Else
                            Terminal = Terminal & " or C.[Nº Terminal]=" & Me.GridView1.GetRowCellDisplayText(i, "Terminal")
                        End If
                    End If
                Next
                If Terminal <> "" Then
                    Terminal = Terminal & ")"
                End If
                If Me.ChkQtde.Checked = True Then
                    ' Total sums every row that matches the outer WHERE, not only the per-terminal
                    ' figures shown.
                    Comando = Comando & "(Sum(C.Quantidade)) as Total "
                Else
                    Comando = Comando & "(Sum(C.Quantidade*C.Preço)) as Total "
                End If
                Comando = Comando & " From Produto C "
                Comando = Comando & " Where "
                Comando = Comando & " [Composição] = 0 And C.[Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND C.[Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojasC
                ' With no terminal marked, no terminal condition is added, and the select list
                ' holds only the product columns and Total.
                If Terminal <> "" Then
                    Comando = Comando & " And " & Terminal
                End If
                ' Without ChkCaixas, cashier rows (32 and above) are left out of Total as well.
                If ChkCaixas.Checked = False Then
                    Comando = Comando & " And C.[Nº Terminal]<32"
                End If
                Comando = Comando & " Group by C.[Código Produto],C.[Nome Produto],C.Grupo,C.Subgrupo"

                PbAguarde.Visible = True
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                Application.DoEvents()
                ' The final SQL text is written to a file before it runs.
                Grava_Arquivo_Texto("c:\ms\sellerionet\comando.txt", Comando)
                ' If loading fails, the UI is restored and the routine returns False.
                If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, Comando, UsarCLS.Temweb) = False Then
                    PbAguarde.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Application.DoEvents()
                    Exit Function
                End If
                Me.Cursor = System.Windows.Forms.Cursors.Default

                ' Results are read through GridView2, so an empty result only produces a notice
                ' and still returns True.
                If Me.GridView2.DataRowCount = 0 Then
                    MsgBox("Nenhum registro foi encontrado.", vbOKOnly + vbInformation, UsarCLS.paf_nome)
                    txtDataInicio.Focus()
                End If
                PbAguarde.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Application.DoEvents()
            End If
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#Region " Botões de Navegação "

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form from anywhere, because the handler is attached to the form's own
    ''' KeyDown.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the dates before closing. Any error during closing is ignored.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub FRM_RelatorioProdutosVendidosTerminais_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A failed PageLoad closes the form during Load.
        If PageLoad() = False Then
            Me.Close()
            Exit Sub
        Else
            System.Windows.Forms.Application.DoEvents()
        End If

    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Unbinding the result grid clears the rows shown but leaves the dynamic columns in place.
    ''' </summary>
    Public Sub LimpaProdutos()

        Me.GridControl1.DataSource = Nothing

    End Sub
    ''' <summary>
    ''' Loads a per-product, per-waiter listing into the result grid, using the store filter and
    ''' date bounds last set by Filtrar. ImprimeProdutos replaces those bounds with the editors'
    ''' plain text.
    ''' </summary>
    Public Sub CarregaProdutos(ByVal Atendente As Boolean)

        Dim ComandoFuncionario As String

        Try
            ' The join below also has a Loja column, so Loja is qualified with Produto. The InStr
            ' check keeps repeated calls from turning "Produto.Loja" into "Produto.Produto.Loja".
            If InStr(SelecaoLojas, "Produto.Loja") = 0 Then
                SelecaoLojas = Replace(SelecaoLojas, "Loja", "Produto.Loja")
            End If
            If Atendente = False Then
                ' Only rows with [Cobrar Serviço]=1 are counted. Quantity and value are both
                ' summed per product and waiter, joined on the same store.
                ComandoFuncionario = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário],sum(Quantidade) 'Quantidade',sum(Quantidade*preço) 'Valor' from [Produto] inner join [Funcionários] on [Garçom]=[Código Funcionário] and [Produto].Loja=[Funcionários].Loja where [Cobrar Serviço]=1 " & _
                                     "              and [Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & " Group by [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário] "
            End If
            Grava_Arquivo_Texto("c:\ms\sellerionet\comando.txt", ComandoFuncionario)
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, ComandoFuncionario, UsarCLS.Temweb) = False Then Exit Sub
        Catch ex As Exception
        End Try

    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)

    End Sub

    ''' <summary>
    ''' After grouping changes, all groups are expanded so detail rows stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        ' Columns are refreshed before Filtrar so the grid holds the Terminal<n> fields the query
        ' will return.
        AtualizaColunas()
        Filtrar()
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.GridView5.ExpandAllGroups()
    End Sub

    Public Sub ImprimeProdutos()

        ' The check goes through GridView2, so there is nothing to print until Filtrar has loaded
        ' rows.
        If Me.GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", vbOKOnly + vbInformation, UsarCLS.paf_nome)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Try
            ' A printable link over the result grid builds the preview. The page header is drawn
            ' by Link_CreatePageHeaderArea from TituloRelatorio, the date fields and Figura, which
            ' are set just before.
            Dim Link1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            Link1.Component = Me.GridControl1
            TituloRelatorio = "Venda de produtos por terminais"

            Dim headerFooter As DevExpress.XtraPrinting.BrickGraphics
            ' These fields are reused by the header handler. They now hold the editors' text, not
            ' the SQL date literals that Filtrar built.
            arzDataUmRelatorio = Me.txtDataInicio.Text
            arzDataDoisRelatorio = Me.txtDataFim.Text
            AddHandler Link1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            ' Set the link's header and footer object.
            Dim PageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are filled with the page number and the page count.
            PageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            PageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' Only a footer is passed, with "Página n of m", and the header comes from the
            ' CreatePageHeaderArea handler.
            Dim PageHeaderFooter1 As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooterArea1)
            Figura = Me.PictureBox1.Image
            Link1.PageHeaderFooter = PageHeaderFooter1
            Link1.Margins.Bottom = 70
            ' The larger top margin leaves room for the custom header area.
            Link1.Margins.Top = 110
            Link1.CreateDocument()
            Link1.ShowPreviewDialog()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub FRM_RelatorioProdutosVendidosTerminais_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler detaches itself, so focus moves to the start date only on the first
            ' paint.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosVendidosTerminais_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuSelecionaProdutosTodosAtendentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CarregaProdutos(False)
    End Sub

    ''' <summary>
    ''' Changing cashier visibility rebuilds the terminal list and its columns.
    ''' </summary>
    Private Sub ChkCaixas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCaixas.CheckedChanged
        PreparaDataset()
    End Sub

    Public Sub RemoveColunasProvisorias()
        Dim ic As Integer
        ' Runs backwards so RemoveAt does not shift unvisited items. It removes group summaries
        ' whose field starts with "Terminal" (InStr returns 1) or is "Total".
        For ig As Integer = GridView2.GroupSummary.Count - 1 To 0 Step -1
            If InStr(GridView2.GroupSummary(ig).FieldName, "Terminal") = 1 Or GridView2.GroupSummary(ig).FieldName = "Total" Then
                GridView2.GroupSummary.RemoveAt(ig)
            End If
        Next
        ' Columns are found through the terminal numbers in GridView1, so a Terminal<n> column
        ' whose number is no longer listed is not removed.
        For ic = 0 To Me.GridView1.DataRowCount - 1
            Try
                Dim ColunaTerminal As DevExpress.XtraGrid.Columns.GridColumn = GridView2.Columns.ColumnByFieldName("Terminal" & Me.GridView1.GetRowCellDisplayText(ic, "Terminal"))
                If Not ColunaTerminal Is Nothing Then GridView2.Columns.Remove(ColunaTerminal)
            Catch ex As Exception
                MsgBox(ex.message)
            End Try
        Next
        Try
            ' Removing Total throws when no Total column exists, and that exception is ignored.
            GridView2.Columns.Remove(GridView2.Columns.Item("Total"))
        Catch exe As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Adds one read-only numeric column and one group sum per marked terminal, then passes the
    ''' next position to AdicionaColunasTotal.
    ''' </summary>
    Public Sub AdicionaColunasTerminais()
        Dim Coluna As DevExpress.XtraGrid.Columns.GridColumn
        Dim c As Integer
        Dim ContaSubTotais As Integer = 0
        c = 1
        For i As Integer = 0 To Me.GridView1.DataRowCount - 1
            If Me.GridView1.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                Coluna = GridView2.Columns.Add()
                ' FieldName must equal the SQL alias built in Filtrar, or the column stays empty.
                Coluna.FieldName = "Terminal" & Me.GridView1.GetRowCellDisplayText(i, "Terminal")
                Coluna.Name = "Terminal" & Me.GridView1.GetRowCellDisplayText(i, "Terminal")
                ' Cashier captions subtract 31, so terminal 34 shows "CX 3" and terminal 4 shows
                ' "T  4".
                If CDbl(Me.GridView1.GetRowCellDisplayText(i, "Terminal")) > 31 Then
                    Coluna.Caption = "CX " & CDbl(Me.GridView1.GetRowCellDisplayText(i, "Terminal")) - 31
                Else
                    Coluna.Caption = "T  " & Me.GridView1.GetRowCellDisplayText(i, "Terminal")
                End If
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Coluna.AppearanceCell.Font = New Font("Arial", 8.25)
                Coluna.AppearanceCell.Options.UseFont = True
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowEdit = False

                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum

                ' Quantities use four decimals and values use two, in the cell, the column footer
                ' and the group summary alike.
                If Me.ChkQtde.Checked = True Then
                    Coluna.DisplayFormat.FormatString = "{0:n4}"
                    Coluna.SummaryItem.DisplayFormat = "{0:n4}"
                    Me.GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Terminal" & Me.GridView1.GetRowCellDisplayText(i, "Terminal"), Coluna, "{0:n4}")
                Else
                    Coluna.DisplayFormat.FormatString = "{0:n2}"
                    Coluna.SummaryItem.DisplayFormat = "{0:n2}"
                    Me.GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Terminal" & Me.GridView1.GetRowCellDisplayText(i, "Terminal"), Coluna, "{0:n2}")
                End If

                Coluna.OptionsColumn.AllowIncrementalSearch = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.Visible = True
                Coluna.Width = Comprimento
                ' Positions start at 2, after the first two visible columns. Three marked
                ' terminals take positions 2, 3 and 4, and c ends at 4 for the Total column.
                Coluna.VisibleIndex = 1 + c
                c = c + 1
            End If
        Next
        AdicionaColunasTotal(c)
    End Sub


End Class
