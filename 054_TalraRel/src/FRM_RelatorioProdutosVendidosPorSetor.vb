' Builds a report of products sold per sector for a date range, an optional set of stores and
' either quantity or value totals. On load, the active sectors are bound to the sector grid and
' the dates are reset to today. When the multi-store license is on, the stores are loaded and
' marked, and every sector row is marked too. Ticking a sector row copies its mark into the bound
' SetorTO list. Filtrar reads that list together with the marked store rows, calls the
' REL_VENDAS_POR_SETORES procedure and binds its first table to the result grid. The result can
' then be previewed for printing or exported to Excel, text or HTML.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Public Class FRM_RelatorioProdutosVendidosPorSetor
    ''' <summary>
    ''' Remembers whether the store grid's groups are expanded, so that a right-click knows which
    ''' way to toggle; it starts True.
    ''' </summary>
    Private ExpandirLojas As Boolean = True
    Private MarcarTodos As Boolean = False
    Private PodeFechar As Boolean
    Private SelecaoLojasC As String = ""


    ''' <summary>
    ''' Store filter fragment spliced directly into the SQL text built by CarregaProdutos.
    ''' </summary>
    Private SelecaoLojas As String = ""
    Private DataSET_Terminais As Data.DataSet
    Private DataTABLE_Terminais As Data.DataTable


    Private ItemDataRow As Data.DataRow
    Private TotalColunas As Integer
    Private Comprimento As Decimal


    ''' <summary>
    ''' Prepares the form and returns True only if every step ran without an exception.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Retorno As Boolean = False

        Try
            ' The error context is stored first, so it is already in place if any later step
            ' throws into the Catch below.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Vendas por Setor"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            'Carrega Empresa
            LimpaCampos()
            Cursor = Cursors.WaitCursor
            ' The date editors are disabled while the stores load and re-enabled afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' Without the multi-store license the store panel stays hidden, and Filtrar falls back
            ' to the default store.
            If Licenca_Multilojas Then
                OutlookPanelLojas.Visible = True
                CheckEdit1.Enabled = True
                CarregaLojasRelatorios(GridControlLojas)
                ToNaLoja(GridView5)
            Else
                OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            Cursor = Cursors.Default
            Retorno = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return Retorno

    End Function

    Private Sub LimpaCampos()

        Try
            ' Formatting Now as a short date and parsing it back gives today's date with the time
            ' cut to midnight.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.DateTime = CDate(Now.ToShortDateString)
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Chooses the display format of the Total column: currency with two decimals for value totals,
    ''' no formatting for quantity totals.
    ''' </summary>
    Private Sub FormataColunas()
        If ChkQtde.Checked = False Then
            GridView2.Columns("Total").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            GridView2.Columns("Total").DisplayFormat.FormatString = "c2"
        Else
            GridView2.Columns("Total").DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
        End If
    End Sub
    ''' <summary>
    ''' Validates the filters, builds the stored procedure call from the dates, stores, sectors and
    ''' total mode, and binds its first result table to GridControl1.
    ''' </summary>
    Private Sub Filtrar()
        Dim i As Integer = 0
        Try

            Dim SQLs As String
            Dim DatainicioFiltro, DataFimFiltro As DateTime
            Dim LojasSelecionadas As Text.StringBuilder

            Dim ListaSetores As String


            Try
                FormataColunas()
                DatainicioFiltro = txtDataInicio.DateTime
                DataFimFiltro = txtDataFim.DateTime

                ' Joins the Setor of each marked SetorTO with commas, so marking sectors 1 and 4
                ' gives "1,4". If no sector is marked, the result is an empty string.
                ListaSetores = String.Join(",", CType(GridControlSetores.DataSource, List(Of ClassesMisterChefNet.SetorTO)).Where(Function(x) x.Marcar = True).Select(Function(x) x.Setor).ToArray)
                LojasSelecionadas = New Text.StringBuilder


                ' Each marked store row adds its code followed by ", ".
                If Licenca_Multilojas Then
                    For i = 0 To GridView5.DataRowCount
                        If GridView5.GetRowCellValue(i, "Marcar") = True Then
                            LojasSelecionadas.Append(GridView5.GetRowCellDisplayText(i, "Código Loja") + ", ")
                        End If
                    Next
                Else
                    LojasSelecionadas.Append(ComCLS.ConfigLojaPadrao)
                End If

                ' The checks run after both lists are built, so an invalid range or an empty store
                ' list only shows a message and leaves the grid as it was.
                If DataFimFiltro < DatainicioFiltro Then
                    MessageBox.Show("Data final da consulta menor que a data de início", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    txtDataInicio.Focus()
                    Exit Sub
                End If

                If Licenca_Multilojas = True And LojasSelecionadas.Length = 0 Then
                    MessageBox.Show("Selecione pelo menos uma loja para efetuar a consulta", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
                LojasSelecionadas.Remove(LojasSelecionadas.Length - 1, 1)

                i = 0

                ' Single quotes inside the store and sector lists are doubled so that they stay
                ' inside their SQL string literals. The call takes the form REL_VENDAS_POR_SETORES
                ' 'start', 'end', 'stores','sectors', followed by the mode.
                SQLs = "REL_VENDAS_POR_SETORES " + Chr(39) + DatainicioFiltro.ToString("yyyy-MM-dd") + Chr(39) + ", " + Chr(39) + DataFimFiltro.ToString("yyyy-MM-dd") + Chr(39) + ", " + Chr(39) + LojasSelecionadas.ToString.Trim.Replace("'", "''") + Chr(39) + "," + Chr(39) + ListaSetores.Replace("'", "''") + Chr(39) + ","
                ' The last argument is 'Q' when quantity totals are chosen and 'P' otherwise.
                ' chkValor itself is never read here.
                SQLs += IIf(ChkQtde.Checked, Chr(39) + "Q" + Chr(39), Chr(39) + "P" + Chr(39))

                GridControl1.DataSource = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, SQLs, False, False).Tables(0)

            Catch ex As Exception
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try

        Finally
            i = 0
        End Try
    End Sub

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            'Fecha o Form
            FechaTela()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form the same way the exit button does. Setting Handled to False leaves
    ''' the key unconsumed.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                'Fechando o Form
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The dates are reset to today before the form closes.
    ''' </summary>
    Private Sub FechaTela()

        Try
            LimpaCampos()
            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sectors are bound before PageLoad, and stores are marked only after PageLoad has loaded
    ''' them. Setting ChkXTerminais raises its change handler, which marks every sector row. The
    ''' explicit call afterwards still marks them when the box was already checked, in which case no
    ''' change event fires.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidosTerminais_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            Dim x As New ClassesMisterChefNet.claSetores.DalSetores
            GridControlSetores.DataSource = x.ListarTodos.FindAll(Function(c) c.Ativo = True)
            PageLoad()
            ClickadoLoja(True)
            ChkXTerminais.Checked = True
            ClicadoTerminais(True)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Builds a per-waiter query over products that charge service and loads it into GridControl1.
    ''' Only the branch for False builds any SQL.
    ''' </summary>
    Public Sub CarregaProdutos(ByVal Atendente As Boolean)
        Try
            Dim SQL As String

            ' Qualifies Loja with the Produto table so that it is not ambiguous after the join
            ' with Funcionários. The check keeps a repeated call from qualifying it twice.
            If InStr(SelecaoLojas, "Produto.Loja") = 0 Then
                SelecaoLojas = Replace(SelecaoLojas, "Loja", "Produto.Loja")
            End If
            If Atendente = True Then

            Else
                ' Groups by product and waiter, summing quantity and quantity times price. The
                ' date bounds come from the shared arzData fields, which ImprimeProdutos fills
                ' from the date editors, and SQL Server style 102 converts them.
                SQL = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário]," & _
                      "sum(Quantidade) 'Quantidade',sum(Quantidade*preço) 'Valor' from [Produto] (nolock) " & _
                      "inner join [Funcionários] (nolock) on [Garçom]=[Código Funcionário] and [Produto].Loja=[Funcionários].Loja " & _
                      "where [Cobrar Serviço]=1 " & _
                      "              and [Data Caixa]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Caixa]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) and " & _
                      SelecaoLojas & " Group by [Código Produto],[Nome Produto],Grupo,Subgrupo,Garçom,[Nome Funcionário] "
            End If

            ' The query text is written to a file before it runs.
            Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", SQL)

            ' Stops here if the shared loader reports failure.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, SQL, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_RowUpdated(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)

        Try
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Every grouping change re-expands all groups, so rows never stay hidden under collapsed
    ''' groups.
    ''' </summary>
    Private Sub GridView2_EndGrouping(sender As System.Object, e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        'Atualização dados relatório
        Filtrar()
    End Sub

    Private Sub GridView5_EndGrouping(sender As System.Object, e As System.EventArgs)
        GridView5.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' The handler detaches itself first, so focus moves to the start date only on the first paint.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidosTerminais_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosVendidosTerminais_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub PbMenuSelecionaProdutosTodosAtendentes_Click(sender As System.Object, e As System.EventArgs)
        CarregaProdutos(False)
    End Sub

    Private Sub ChkCaixas_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' A right-click collapses or expands all store groups in turn, using ExpandirLojas to know the
    ''' current state.
    ''' </summary>
    Private Sub GridView5_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            'Verifica se o click foi o butão direito do Mouse
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub ChkQtde_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub chkValor_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Export is refused when GridView2 has no rows. The Excel export is passed GridControl1, while
    ''' the text and HTML exports are passed GridView2.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        'exporta arquivo para excel
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutosTerminais.xls", _
                                   "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutosTerminais.txt", _
                                 "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutosTerminais.html", _
                                  "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Cursor = Cursors.Default
        End Try


    End Sub

    Private Sub btnMenuImprime_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        'Imprime
        ImprimeProdutos()
    End Sub

    ''' <summary>
    ''' Shows a print preview of GridControl1 with a page header and a page-number footer.
    ''' </summary>
    Private Function ImprimeProdutos() As Boolean
        Dim Retorno As Boolean = False
        Try

            If GridView2.DataRowCount = 0 Then
                Call MontaMsgBox("Lista sem dados!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim ps As New DevExpress.XtraPrinting.PrintingSystem
            Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(ps)

            Dim Footer As DevExpress.XtraPrinting.PageFooterArea
            Dim phf As PageHeaderFooter

            Dim BrickGraphics As BrickGraphics


            ' The title, dates and image are placed in shared fields before CreateDocument,
            ' because the marginal header event fires while the document is being built.
            Link.Component = GridControl1
            TituloRelatorio = "Produtos Por Setor"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            'Define evento para inserir cabeçalho
            AddHandler Link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            'Configura rodapé
            Footer = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is the current page and [Pages #] is the page count.
            Footer.Content.Add("Página [Page #] of [Pages #]")
            ' The printing system replaces the [Page #] and [Pages #] placeholders with the
            ' current page number and the page count.
            Footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Only a footer is given; the header slot is Nothing because the header is drawn by
            ' the CreateMarginalHeaderArea handler.
            phf = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, Footer)

            Figura = PictureBox1.Image

            Link.PageHeaderFooter = phf

            ' The margins are set in hundredths of an inch, the default unit for DevExpress
            ' printing.
            Link.Margins.Bottom = 5
            Link.Margins.Top = 5
            Link.Margins.Left = 10
            Link.Margins.Right = 10

            Link.Landscape = False

            ' The document must be created before the preview is shown; the preview dialog is
            ' modal, so disposal waits until it closes.
            Link.CreateDocument()

            Link.ShowPreviewDialog()
            ps.Dispose()
            Link.Dispose()
            Retorno = False


        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' The wait cursor is cleared even when creating the document fails.
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Marks or unmarks every store row to follow this checkbox.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        Try
            If CheckEdit1.Checked = True Then
                ClickadoLoja(True)
            Else
                ClickadoLoja(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes the given value into the Marcar cell of every data row of the store grid.
    ''' </summary>
    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Try
            Dim i As Integer
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", Value)
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Writes the given value into the Marcar cell of every sector row. Each write raises
    ''' GridView1_CellValueChanged, which keeps the SetorTO list in step.
    ''' </summary>
    Private Sub ClicadoTerminais(ByVal Value As Boolean)
        Try
            Dim i As Integer
            For i = 0 To GridView1.DataRowCount - 1
                GridView1.SetRowCellValue(i, "Marcar", Value)
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Marks or unmarks all sector rows to follow this checkbox.
    ''' </summary>
    Private Sub ChkXTerminais_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkXTerminais.CheckedChanged
        Try
            If ChkXTerminais.Checked = True Then
                ClicadoTerminais(True)
            Else
                ClicadoTerminais(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies a sector row's mark into the SetorTO item that Filtrar reads. The row handle is used
    ''' directly as the index into the list.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        If e.Column.Name = "colMarcar" Then
            Dim da As List(Of ClassesMisterChefNet.SetorTO) = GridControlSetores.DataSource
            Dim ThisColum As ClassesMisterChefNet.SetorTO = da(e.RowHandle)

            ThisColum.Marcar = GridView1.GetRowCellValue(e.RowHandle, "Marcar")
        End If
    End Sub

    Private Sub chkValor_CheckStateChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Clicking quantity clears the value option. Together with chkValor_Click, this keeps at most
    ''' one of the two checked.
    ''' </summary>
    Private Sub ChkQtde_Click(sender As System.Object, e As System.EventArgs) Handles ChkQtde.Click
        chkValor.Checked = False

    End Sub

    Private Sub ChkQtde_CheckStateChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Clicking value clears the quantity option, so Filtrar sends 'P'.
    ''' </summary>
    Private Sub chkValor_Click(sender As System.Object, e As System.EventArgs) Handles chkValor.Click

        ChkQtde.Checked = False

    End Sub



    Private Sub chkGrupo_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub chkSubGrupo_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub chkSubGrupo_Click(sender As System.Object, e As System.EventArgs)

    End Sub


End Class
