' Builds a report of products sold in a date range, with one column per selected terminal or cash
' register plus a Total column. PreparaDataset fills the terminal picker (GridView1, bound to
' DataSET_Terminais) from the distinct terminal numbers in Produto. It also removes and re-adds
' GridView2's per-terminal columns so they follow the picker rows. Filtrar reads the marked stores
' and terminals, builds one SQL query with a correlated subquery aliased 'TerminalN' for each
' marked terminal, and loads the result into GridControl1; those aliases must equal the FieldNames
' that AdicionaColunasTerminais gave the columns. Filtrar also leaves the store filter and
' SQL-formatted date bounds in fields that CarregaProdutos and ImprimeProdutos read later.
' Terminal numbers above 31 are shown as cash registers, numbered from 1 by subtracting 31.
Imports RenroNex.Helper
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes


Partial Public Class FRM_RelatorioProdutosVendidosTerminais
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the terminal picker from scratch. Returns False only when filling or binding it
    ''' throws; the wait label and cursor are reset in both cases. RemoveColunasProvisorias runs
    ''' before the new table is bound, while GridView1 still lists the old terminals, so the old
    ''' TerminalN columns can be found by name. AdicionaColunasTerminais runs after binding, so the
    ''' new columns match the new rows.
    ''' </summary>
    Function PreparaDataset() As Boolean
        lblAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        ' DoEvents lets the wait label and cursor repaint before the query blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()

        DataSET_Terminais = New DataSet
        DataTABLE_Terminais = New DataTable
        DataSET_Terminais.Tables.Clear()
        DataTABLE_Terminais.TableName = "Pedido"
        ' The type codes passed to AdicionaColuna are 4 = Boolean, 1 = Decimal and 2 = String.
        AdicionaColuna(DataTABLE_Terminais, "Marcar", 4)
        AdicionaColuna(DataTABLE_Terminais, "Terminal", 1)
        AdicionaColuna(DataTABLE_Terminais, "Nome Terminal", 2)
        DataSET_Terminais.Tables.Add(DataTABLE_Terminais)

        Dim RsConfere As New DataSet

        ' Without ChkCaixas only numbers below 32 (terminals) are listed. With it, every non-null
        ' number is listed, including cash registers from 32 upward.
        If Not ChkCaixas.Checked Then
            RsConfere = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, "Select Distinct([Nº Terminal]) from Produto (nolock) where [Nº Terminal]<32 order by [Nº Terminal]", Config.TemWEB, True)
        Else
            RsConfere = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, "Select Distinct([Nº Terminal]) from Produto (nolock) Where [Nº Terminal]is not null  order by [Nº Terminal]", Config.TemWEB, True)
        End If


        ChkXTerminais.Checked = True

        RemoveColunasProvisorias()

        PreparaDataset = True

        Try
            ' Every row is added already marked (True), so a freshly loaded picker selects all
            ' terminals. A DBNull number is passed as "0" and becomes "Terminal 0".
            For I As Integer = 0 To RsConfere.Tables(0).Rows.Count - 1
                If IsDBNull(RsConfere.Tables(0).Rows(I).Item(0)) Then
                    AdicionaValorColuna(DataSET_Terminais, True, "0")
                Else
                    AdicionaValorColuna(DataSET_Terminais, True, RsConfere.Tables(0).Rows(I).Item(0))
                End If
            Next

            GridControlTerminal.DataSource = DataSET_Terminais.Tables(0)

            If Not RsConfere Is Nothing Then
                RsConfere.Dispose()
            End If

        Catch ex As System.Exception
            ' On failure the picker is unbound, so GridView1 has no rows and
            ' AdicionaColunasTerminais below adds no terminal columns.
            GridControlTerminal.DataSource = Nothing
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            PreparaDataset = False
        End Try

        AdicionaColunasTerminais()

        lblAguarde.Visible = False
        Me.Cursor = Cursors.Default
        System.Windows.Forms.Application.DoEvents()
    End Function

    ''' <summary>
    ''' Appends one picker row through the shared ItemDataRow field and derives its label from the
    ''' number: 5 gives "Terminal 5", 31 gives "Terminal 31", 32 gives "Caixa 1" and 33 gives "Caixa
    ''' 2".
    ''' </summary>
    Public Function AdicionaValorColuna(ByVal DataSet1 As DataSet, ByVal Marcar As Boolean, ByVal Terminal As Integer)
        ItemDataRow = DataSet1.Tables(0).NewRow
        ItemDataRow("Marcar") = Marcar
        ItemDataRow("Terminal") = Terminal
        If Terminal > 31 Then
            ItemDataRow("Nome Terminal") = "Caixa " & Terminal - 31
        Else
            ItemDataRow("Nome Terminal") = "Terminal " & Terminal
        End If
        DataSet1.Tables(0).Rows.Add(ItemDataRow)

    End Function

    ''' <summary>
    ''' Returns True once the column is in the table, and False if Columns.Add throws, for example
    ''' on a duplicate name. A Tipo outside 1 to 4 leaves DataColumn's default type, String.
    ''' </summary>
    Public Function AdicionaColuna(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        Try
            AdicionaColuna = False
            Dim ColunaTabela As New DataColumn
            ColunaTabela.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    ColunaTabela.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    ColunaTabela.DataType = System.Type.GetType("System.String")
                Case 3
                    ColunaTabela.DataType = System.Type.GetType("System.DateTime")
                Case 4
                    ColunaTabela.DataType = System.Type.GetType("System.Boolean")
            End Select
            Datatable1.Columns.Add(ColunaTabela)
            AdicionaColuna = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Runs in this order: set the error context, reset the dates, show the store panel only under
    ''' a multi-store licence, then load the terminal picker. Returns False only on an exception,
    ''' and the Load handler then closes the form. The result of PreparaDataset is ignored here, so
    ''' its failure does not make PageLoad fail.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' Sets the form and program names held by ClasseFuncoesGerais before any error can be
            ' reported through it.
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Comissoes"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            Call LimpaCampos()

            Me.Cursor = Cursors.WaitCursor
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            If FuncoesDados.Licenca_Multilojas Then
                Me.OutlookPanelLojas.Visible = True
                Me.CheckEdit1.Enabled = True
                ' The store grid is loaded and its view handed to FuncoesDados only when the store
                ' panel is shown.
                Call FuncoesDados.CarregaLojasRelatorios(Me.GridControlLojas)
                Call FuncoesDados.ToNaLoja(GridView5)
            Else
                Me.OutlookPanelLojas.Visible = False

            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            Call PreparaDataset()

            Me.Cursor = Cursors.Default

            PageLoad = True
        Catch ex As System.Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            ' The short-date string converts back to a date at midnight, so both boxes start on
            ' today with no time part.
            txtDataInicio.DateTime = Now.ToShortDateString()
            txtDataFim.DateTime = Now.ToShortDateString()
        Catch ex As System.Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the grid has loaded. It returns False when the period is invalid,
    ''' when no store is marked, when the load fails or when an exception occurs. The store filter
    ''' and the date fields are updated before the query runs, even if the load later fails.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Try
            Dim Sql As String
            Dim quantidadeTerminal As Integer
            Dim I As Integer

            Me.Cursor = Cursors.WaitCursor

            ' An invalid period stops the method before any field is changed or any SQL is built.
            If Not FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                Me.Cursor = Cursors.Default
                txtDataInicio.Focus()
                Exit Function
            End If

            SelecaoLojasC = ""
            SelecaoLojas = ""

            ' Builds an OR chain from the GridView5 rows whose Marcar cell displays "Checked".
            ' With stores 1 and 3 marked, this gives "(C.Loja =1 or C.Loja =3" before the closing
            ' parenthesis.
            If FuncoesDados.Licenca_Multilojas Then
                For I = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(I, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(I, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(C.Loja =" & ClasseFuncoesGerais.ConfigLoja
            End If

            ' This is empty only under a multi-store licence with no store marked, because the
            ' single-store branch always adds the configured store.
            If SelecaoLojasC = "" Then
                Me.Cursor = Cursors.Default
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If
            SelecaoLojasC = SelecaoLojasC & ")"
            ' Stripping the "C." alias gives "(Loja =1 or Loja =3)" for the subqueries, where
            ' Produto has no alias. CarregaProdutos later reuses this field.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            ' The start bound gets 00:00:00 and the end bound 23:59:59, so the whole end day is
            ' included. Both strings go inside convert(DATETIME, …, 102).
            FuncoesDados.arzDataUmRelatorio = FuncoesDados.Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, " 00:00:00")
            FuncoesDados.arzDataDoisRelatorio = FuncoesDados.Formata_DataRelatorios_Dados_ST(txtDataFim.Text, " 23:59:59")

            Sql = ""
            Sql = Sql & "Select C.[Código Produto],C.[Nome Produto],C.Grupo,C.Subgrupo,"
            ' Selecao is repeated inside each correlated subquery, where unqualified columns refer
            ' to the inner Produto and not the outer alias C.
            Dim Selecao As String = "[Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojas
            Dim SelecaoTerminais As String
            quantidadeTerminal = 0
            SelecaoTerminais = ""
            ' Each marked terminal adds one subquery column aliased 'TerminalN' and one OR term.
            ' With terminals 2 and 33 marked, the columns are Terminal2 and Terminal33, and
            ' SelecaoTerminais becomes "(C.[Nº Terminal]=2 or C.[Nº Terminal]=33)".
            For I = 0 To GridView1.DataRowCount - 1
                If GridView1.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                    quantidadeTerminal = quantidadeTerminal + 1
                    If ChkQtde.Checked Then
                        ' Quantity mode sums raw Quantidade, so negative quantities reduce the
                        ' total.
                        Sql = Sql & " (Select Sum(Quantidade) from Produto (nolock) where [Nº Terminal]=" & GridView1.GetRowCellDisplayText(I, "Terminal") & "  AND [Código Produto]=C.[Código Produto] and " & Selecao & " and [Grupo] = C.Grupo and [SubGrupo] = C.SubGrupo and [Composição] = 0)  'Terminal" & GridView1.GetRowCellDisplayText(I, "Terminal") & "',"
                    Else
                        ' Value mode: rows with [1/3] = 1 use Preço*Quantidade unrounded. Other
                        ' rows treat a negative quantity as 0 and cut the amount to 2 decimals,
                        ' because ROUND with a non-zero third argument truncates. For example, 3 ×
                        ' 1.335 = 4.005 becomes 4.00, and quantity -1 becomes 0.
                        Sql = Sql & " (Select SUM(convert(DECIMAL(12, 5),CASE [1/3]	WHEN 1 THEN convert(DECIMAL(12, 5), [Preço]) * Quantidade ELSE (round(convert(DECIMAL(12, 5), (CASE WHEN Quantidade < 0	THEN 0 ELSE Quantidade END * Preço)), 2, 2))END)) from Produto (nolock) where [Nº Terminal]=" & GridView1.GetRowCellDisplayText(I, "Terminal") & "  AND [Código Produto]=C.[Código Produto] and " & Selecao & " and [Grupo] = C.Grupo and [SubGrupo] = C.SubGrupo and [Composição] = 0)  'Terminal" & GridView1.GetRowCellDisplayText(I, "Terminal") & "',"

                    End If
                    If SelecaoTerminais = "" Then
                        SelecaoTerminais = SelecaoTerminais & "(C.[Nº Terminal]=" & GridView1.GetRowCellDisplayText(I, "Terminal")
                    Else
                        SelecaoTerminais = SelecaoTerminais & " or C.[Nº Terminal]=" & GridView1.GetRowCellDisplayText(I, "Terminal")
                    End If
                End If
            Next
            If SelecaoTerminais <> "" Then
                SelecaoTerminais = SelecaoTerminais & ")"
            End If

            ' Total uses the same formula over the outer rows. Those rows are restricted to the
            ' marked terminals, so Total matches the sum of the terminal columns. Each subquery
            ' ends with a comma, and Total closes the select list.
            If ChkQtde.Checked Then
                Sql = Sql & "(Sum(C.Quantidade)) as Total "
            Else
                Sql = Sql & "(SUM(convert(DECIMAL(12, 5),CASE [1/3]	WHEN 1 THEN convert(DECIMAL(12, 5), [Preço]) * Quantidade ELSE (round(convert(DECIMAL(12, 5), (CASE WHEN Quantidade < 0	THEN 0 ELSE Quantidade END * Preço)), 2, 2))END))) as Total "
            End If

            Sql = Sql & " From Produto C "
            Sql = Sql & " Where "
            Sql = Sql & " [Composição] = 0 And C.[Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND C.[Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojasC
            ' With no terminal marked, no terminal condition is added and Total covers every
            ' terminal allowed by the check below.
            If SelecaoTerminais <> "" Then
                Sql = Sql & " And " & SelecaoTerminais
            End If

            ' Without ChkCaixas, cash registers (32 and up) are left out of the outer rows and
            ' therefore out of Total.
            If Not ChkCaixas.Checked Then
                Sql = Sql & " And C.[Nº Terminal]<32"
            End If


            ' The grouping keys are the same columns the subqueries correlate on, so each result
            ' row gets one value per terminal.
            Sql = Sql & " Group by C.[Código Produto],C.[Nome Produto],C.Grupo,C.Subgrupo"

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()


            ' The finished SQL text is written to a text file before the query runs.
            FuncoesDados.Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Sql)
            ' If the load fails, the wait state is undone and Filtrar returns False.
            If Not FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, Sql, Config.TemWEB) Then
                lblAguarde.Visible = False
                Me.Cursor = Cursors.Default
                System.Windows.Forms.Application.DoEvents()
                Exit Function
            End If


            Me.Cursor = Cursors.Default
            ' An empty result only shows a message, and Filtrar still returns True.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Config.paf_nome)
                txtDataInicio.Focus()
            End If

            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            System.Windows.Forms.Application.DoEvents()
            Filtrar = True
        Catch ex As System.Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call FechaTela()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Escape closes the form through the same path as the close button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Resets both dates before closing. Any exception here is ignored.
    ''' </summary>
    Private Sub FechaTela()
        Try
            Call LimpaCampos()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The skin assembly is registered before PageLoad. If PageLoad returns False, the form closes
    ''' before it is shown.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidosTerminais_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        If Not PageLoad() Then
            Me.Close()
            Exit Sub
        End If
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Unbinding GridControl1 clears the report grid.
    ''' </summary>
    Public Sub LimpaProdutos()
        GridControl1.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Depends on the SelecaoLojas value and date fields that the last Filtrar call set. Columns
    ''' are qualified with the table name because the query joins Funcionários, which also has a
    ''' Loja column; the InStr guard keeps repeated calls from producing "Produto.Produto.Loja". For
    ''' example, "(Loja =1)" becomes "(Produto.Loja =1)".
    ''' </summary>
    Public Sub CarregaProdutos(ByVal Atendente As Boolean)
        Dim Sql As String

        Try
            If InStr(SelecaoLojas, "Produto.Loja") = 0 Then
                SelecaoLojas = Replace(SelecaoLojas, "Loja", "Produto.Loja")
            End If
            If Atendente Then
            Else
                ' Groups by product and waiter, keeping only rows with [Cobrar Serviço] = 1. The
                ' value is Quantidade*preço without the rounding or negative-quantity rule used in
                ' Filtrar.
                Sql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário],sum(Quantidade) 'Quantidade',sum(Quantidade*preço) 'Valor' from [Produto] (nolock) inner join [Funcionários] (nolock) on [Garçom]=[Código Funcionário] and [Produto].Loja=[Funcionários].Loja where [Cobrar Serviço]=1               and [Data Caixa]>= (convert(DATETIME," & FuncoesDados.arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & FuncoesDados.arzDataDoisRelatorio & ",102)) and " & SelecaoLojas & " Group by [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário] "
            End If
            FuncoesDados.Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Sql)
            If Not FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, Sql, Config.TemWEB) Then
                Exit Sub
            End If

        Catch ex As System.Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' AtualizaColunas runs first, then the query.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        AtualizaColunas()
        Filtrar()
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GridView5.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Prints GridControl1 only when the grid has rows. A FuncoesDados handler draws the page
    ''' header, the footer holds page numbers and all margins are 5. The Finally block restores the
    ''' SQL date strings and disposes the link and its printing system, even when the preview
    ''' throws.
    ''' </summary>
    Public Sub ImprimeProdutos()
        Dim link As DevExpress.XtraPrinting.PrintableComponentLink = Nothing
        Dim pageFooterArea As DevExpress.XtraPrinting.PageFooterArea
        Dim footerEvenPage As DevExpress.XtraPrinting.PageHeaderFooter


        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        ' The SQL-formatted bounds are saved here because the header code overwrites the shared
        ' fields with the date box text.
        Dim DataUmFiltro As String = FuncoesDados.arzDataUmRelatorio
        Dim DataDoisFiltro As String = FuncoesDados.arzDataDoisRelatorio
        Try


            ' Create a PrintableComponentLink for our control. 
            link = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            ' Pass the element to be printed. 
            link.Component = GridControl1

            ' Subscribe to the CreateMarginalHeaderArea event to provide a dynamic header text. 
            FuncoesDados.TituloRelatorio = "Venda de produtos por terminais"
            ' These shared fields hold the date box text for the report header while printing.
            ' The SQL-formatted values Filtrar stored are put back afterwards.
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text
            AddHandler link.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            pageFooterArea = New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] and [Pages #] are filled by XtraPrinting with the current page and the page count.
            pageFooterArea.Content.Add("Página [Page #] of [Pages #]")


            pageFooterArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' Create header/footer templates 
            footerEvenPage = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea)


            ' The form's picture is handed to FuncoesDados through a shared field before the
            ' document is built.
            FuncoesDados.Figura = PictureBox1.Image
            ' Specify templates to be used for printing on odd and even pages. 
            link.PageHeaderFooter = footerEvenPage

            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 5
            link.Margins.Right = 5
            ' Generate a document to be printed. 
            link.CreateDocument()
            ' Invoke the Print Preview form modally and fill it
            ' with the document generated. 
            link.ShowPreviewDialog()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        Finally
            ' Restoring these values keeps a later CarregaProdutos call working with SQL-formatted
            ' dates.
            FuncoesDados.arzDataUmRelatorio = DataUmFiltro
            FuncoesDados.arzDataDoisRelatorio = DataDoisFiltro
            If link IsNot Nothing Then
                If link.PrintingSystem IsNot Nothing Then link.PrintingSystem.Dispose()
                link.Dispose()
            End If
        End Try
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub FRM_RelatorioProdutosVendidosTerminais_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Focus goes to the start date only on the first repaint, not on every one.
            Static focoInicial As Boolean
            If Not focoInicial Then
                focoInicial = True
                txtDataInicio.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub PbMenuSelecionaProdutosTodosAtendentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CarregaProdutos(False)
    End Sub


    ''' <summary>
    ''' Rebuilding the picker re-marks every terminal and replaces the terminal columns to match the
    ''' new list.
    ''' </summary>
    Private Sub ChkCaixas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCaixas.CheckedChanged
        PreparaDataset()
    End Sub

    ''' <summary>
    ''' For each picker row, removes the group summaries and the grid column named TerminalN, then
    ''' does the same for Total. It must run while GridView1 still lists the terminals whose columns
    ''' exist.
    ''' </summary>
    Public Sub RemoveColunasProvisorias()
        ' A terminal without a column (an unmarked one) is skipped. A missing Total column is
        ' ignored silently.
        For I = 0 To GridView1.DataRowCount - 1
            Try
                ' The loop runs backwards so that RemoveAt does not shift unvisited items and skip
                ' one.
                For J As Integer = GridView2.GroupSummary.Count - 1 To 0 Step -1
                    If GridView2.GroupSummary(J).FieldName = "Terminal" & GridView1.GetRowCellDisplayText(I, "Terminal") Then
                        GridView2.GroupSummary.RemoveAt(J)
                    End If
                Next
                If GridView2.Columns("Terminal" & GridView1.GetRowCellDisplayText(I, "Terminal")) IsNot Nothing Then GridView2.Columns.Remove(GridView2.Columns("Terminal" & GridView1.GetRowCellDisplayText(I, "Terminal")))
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Next
        Try
            For J As Integer = GridView2.GroupSummary.Count - 1 To 0 Step -1
                If GridView2.GroupSummary(J).FieldName = "Total" Then GridView2.GroupSummary.RemoveAt(J)
            Next
            GridView2.Columns.Remove(GridView2.Columns("Total"))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds one GridView2 column per marked picker row, each named TerminalN to match the SQL
    ''' alias. Number 33 gets the caption "CX 2" and number 5 gets "T  5". Cont starts at 1, so with
    ''' three marked terminals the visible indexes are 2, 3 and 4, and AdicionaColunasTotal receives
    ''' 4.
    ''' </summary>
    Public Sub AdicionaColunasTerminais()
        Dim Colunax As DevExpress.XtraGrid.Columns.GridColumn

        Dim I As Integer
        Dim Cont As Integer
        Cont = 1

        For I = 0 To GridView1.DataRowCount - 1
            If GridView1.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                Colunax = GridView2.Columns.Add()
                Colunax.FieldName = "Terminal" & GridView1.GetRowCellDisplayText(I, "Terminal")
                Colunax.Name = "Terminal" & GridView1.GetRowCellDisplayText(I, "Terminal")
                ' The display text is converted to a number for both the comparison and the
                ' subtraction.
                If GridView1.GetRowCellDisplayText(I, "Terminal") > 31 Then
                    Colunax.Caption = "CX " & GridView1.GetRowCellDisplayText(I, "Terminal") - 31
                Else
                    Colunax.Caption = "T  " & GridView1.GetRowCellDisplayText(I, "Terminal")
                End If

                Colunax.AppearanceHeader.Options.UseTextOptions = True
                Colunax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Colunax.AppearanceCell.Options.UseTextOptions = True
                Colunax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Colunax.AppearanceCell.Font = New Font("Arial", 8.25)
                Colunax.AppearanceCell.Options.UseFont = True
                Colunax.AppearanceCell.Options.UseTextOptions = True

                Colunax.AppearanceHeader.Options.UseTextOptions = True
                ' This Near setting replaces the Far alignment set above, so the header text is
                ' left-aligned.
                Colunax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colunax.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

                Colunax.OptionsColumn.ReadOnly = True
                Colunax.OptionsColumn.AllowEdit = False

                Colunax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Colunax.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                ' Quantities show 4 decimals and values 2. The footer sum and the group sum use
                ' the same format as the cells.
                If ChkQtde.Checked Then
                    Colunax.DisplayFormat.FormatString = "{0:n4}"
                    Colunax.SummaryItem.DisplayFormat = "{0:n4}"
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Terminal" & GridView1.GetRowCellDisplayText(I, "Terminal"), Colunax, "{0:n4}")
                Else
                    Colunax.DisplayFormat.FormatString = "{0:n2}"
                    Colunax.SummaryItem.DisplayFormat = "{0:n2}"
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Terminal" & GridView1.GetRowCellDisplayText(I, "Terminal"), Colunax, "{0:n2}")

                End If
                Colunax.OptionsColumn.AllowIncrementalSearch = False
                Colunax.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Colunax.OptionsColumn.AllowMove = True
                Colunax.OptionsColumn.AllowEdit = False
                Colunax.OptionsFilter.AllowFilter = False

                Colunax.OptionsColumn.ReadOnly = True
                Colunax.Visible = True

                Colunax.Width = Comprimento
                Colunax.VisibleIndex = 1 + Cont
                Cont = Cont + 1

            End If
        Next
        AdicionaColunasTotal(Cont)
    End Sub

End Class
