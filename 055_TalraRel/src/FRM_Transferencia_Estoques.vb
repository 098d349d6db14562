' Builds, in memory, a list of products to move from one stock location to another, and shows it
' in a DevExpress grid. On load the source and destination combos are filled with a code-0
' "ESTOQUE CENTRAL" entry followed by the current store's stock locations from the database.
' Filtrar checks the typed quantity and product, then AdicionaCodigo and AdicionaItemLista add a
' row to DataSet_Transferencia, which is bound to GridControl1 through GridView2.
' GridView2.DataRowCount acts as the shared signal for whether that table must be rebuilt, whether
' the form may close, and whether print or export has anything to output. Once a row is added,
' both combos are locked.
Option Strict Off
Option Explicit On
Imports System.Drawing
Imports system.IO
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports System.ComponentModel
Imports System.Data.OleDb
Partial Public Class FRM_Transferencia_Estoques
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' If PageLoad reports failure, the form closes straight away. PageLoad returns False only when
    ''' an exception interrupted it.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch Excp As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reset comes first, then the combos are filled, so both start on the central entry. Both
    ''' title branches return True; the store name is added only under a multi-store license.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            Me.Cursor = Cursors.WaitCursor
            LimpaTransferencia()
            PreparaDatasetEstoques()
            PbBarraRodape.Text = "  F2 - Pesquisar Grupo, Subgrupo e Fornecedor  |  F5 - Gravar Transferência e Atualizar Estoque |  F8 - Cancelar "
            If Not Licenca_Multilojas Then
                Me.Text = "Transferência entre Estoques"
                PageLoad = True
            Else
                Me.Text = "Transferência entre Estoques - Loja: " & UsarCLS.ConfigLojaPadraoTexto
                PageLoad = True
            End If
        Catch Excp As Exception
            MsgBox(Excp.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Setting DataSource to Nothing drops the bound rows, so DataRowCount becomes 0 and the next
    ''' added item rebuilds the transfer table from scratch. Combos, product code and the closed
    ''' checkbox are left to LimpaTransferencia.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            chkEncerrada.Enabled = False
            GridControl1.DataSource = Nothing
            GridView2.ClearColumnsFilter()
            GridView2.OptionsView.ColumnAutoWidth = True
            txtCodigoInventario.Text = ""
            txtQtdeTransferencia.Text = ""
            txtQtdeOrigem.Text = ""
            txtQtdeDestino.Text = ""
            txtQtdeOrigem.Enabled = False
            txtQtdeDestino.Enabled = False
            txtNomeProduto.Text = ""
            txtGrupo.Text = ""
            txtSubgrupo.Text = ""
            txtPrecoCompra.Text = ""
            txtUnidadeCompra.Text = ""
            txtFator.Text = ""
            txtDataCotacao.Text = ""
            txtResponsavel.Text = ""
        Catch excp As Exception
            UsarCLS.MontaMsgErro(excp.Message, True)
            UsarCLS.MontaInsertErro(excp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Closing is refused while the grid still holds rows; the user must finish or clear the
    ''' transfer first.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            If GridView2.DataRowCount > 0 Then
                MontaMsgBox("Encerre esta transferência antes de fechar a tela !", 2, UsarCLS.paf_nome)
                Exit Sub
            Else
                FechaTela()
            End If
        Catch Excp As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fields are cleared before Close, so the grid is unbound as the form goes away.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch Excp As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Full reset for a new transfer. It clears the fields through LimpaCampos, re-enables both
    ''' combos that AdicionaItemLista disabled, and points both at value 0, the central entry.
    ''' </summary>
    Private Sub LimpaTransferencia()
        Try
            LimpaCampos()
            GridControl1.Enabled = True
            chkEncerrada.Enabled = False
            chkEncerrada.Checked = False
            txtCodigoProduto.Text = ""
            cbEstoque.Enabled = True
            cbEstoqueDestino.Enabled = True
            ' The code column is a string column, so this integer is compared against the "0"
            ' stored by AdicionaItemListaEstoque.
            cbEstoque.SelectedValue = 0
            cbEstoqueDestino.SelectedValue = 0
            cbEstoque.Focus()
        Catch Excp As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs after the user groups the grid by a column, so every group opens expanded and no rows
    ''' stay hidden.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch Excp As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Passing False always opens the preview, never the print dialog.
    ''' </summary>
    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Try
            PrintTransferenciaEstoque(False)
        Catch Excp As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets TituloRelatorio and Figura before CreateDocument, because the header handler attached
    ''' here reads them while the document is built. The footer uses DevExpress page-number tokens.
    ''' With Impresso True and a printer chosen, the print dialog opens; in every other case the
    ''' preview opens. The printing system is disposed after the dialog returns.
    ''' </summary>
    Private Function PrintTransferenciaEstoque(ByVal Impresso As Boolean) As Boolean
        Dim Linkit As DevExpress.XtraPrinting.PrintableComponentLink
        Dim PageFooterAreaBlockAdquirente As PageFooterArea
        Dim PageHeaderFooterAdquirente As PageHeaderFooter
        PrintTransferenciaEstoque = False
        UsarCLS.RotinaErro = "PrintTransferenciaEstoque"
        Try
            ' Guard against printing an empty list; the same check protects each export below.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            ' The link gets its own PrintingSystem, which is disposed explicitly further down.
            Linkit = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            Linkit.Component = Me.GridControl1 ' filho

            TituloRelatorio = "Transferência entre Estoques: " & cbEstoque.Text & " para " & cbEstoqueDestino.Text
            AddHandler Linkit.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            PageFooterAreaBlockAdquirente = New PageFooterArea()

            PageFooterAreaBlockAdquirente.Content.Add("Página [Page #] of [Pages #]")
            PageFooterAreaBlockAdquirente.LineAlignment = BrickAlignment.Near

            PageHeaderFooterAdquirente = New PageHeaderFooter(Nothing, PageFooterAreaBlockAdquirente)
            Figura = PictureBox1.Image

            Linkit.PageHeaderFooter = PageHeaderFooterAdquirente

            Linkit.Margins.Bottom = 70
            Linkit.Margins.Top = 110
            Linkit.Margins.Left = 10
            Linkit.Margins.Right = 10
            Linkit.Landscape = False
            Linkit.PrintingSystem.ShowMarginsWarning = False

            ' The document must be created before either dialog is shown, or there would be no
            ' pages to display.
            Linkit.CreateDocument()

            If Impresso Then
                If ImpressoraEscolhida <> "" Then
                    Linkit.PrintDlg()
                Else
                    Linkit.ShowPreviewDialog()
                End If
            Else
                Linkit.ShowPreviewDialog()
            End If
            Linkit.PrintingSystem.Dispose()
            Linkit.Dispose()
        Catch Excp As Exception
            UsarCLS.MontaMsgErro(Excp.Message, True)
            UsarCLS.MontaInsertErro(Excp.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function
    Private Sub FRM_Transferencia_Estoques_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
        Catch Excp As Exception
        End Try
    End Sub
    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' Excel export takes the grid control, while the TXT and HTML exports take the view.
            ' Each gets a default folder, a file name and a file-dialog filter.
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "TransferenciadeEstoque." & "xls", "Arquivos Excel (*.xls)|*.xls")
        Catch Excp As Exception
        End Try
    End Sub
    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "TransferenciadeEstoque.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch Excp As Exception
        End Try
    End Sub
    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "TransferenciadeEstoque.html", "Arquivos Texto (*.html)|*.html")
        Catch Excp As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The branch only decides whether the grid is bound after adding the first item.
    ''' AdicionaItemLista builds the table itself when the grid is empty.
    ''' </summary>
    Private Sub AdicionaCodigo()
        UsarCLS.RotinaErro = "AdicionaCodigo"
        Try
            If GridView2.DataRowCount = 0 Then 'cria estrutura da tabela em memoria
                DataSet_Transferencia = New DataSet

                AdicionaItemLista(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, txtUnidadeCompra.Text, txtUnidadeVenda.Text, txtQtdeTransferencia.Text, txtFator.Text)
                ' Adicionamos os itens em memoria ao grid
                GridControl1.DataSource = DataSet_Transferencia.Tables(0)

            Else
                'adicionamos a tabela em memoria
                AdicionaItemLista(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, txtUnidadeCompra.Text, txtUnidadeVenda.Text, txtQtdeTransferencia.Text, txtFator.Text)
            End If
        Catch Excp As Exception
            UsarCLS.MontaMsgErro(Excp.Message, True)
            UsarCLS.MontaInsertErro(Excp.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills two separate tables with the same stock list, one for each combo, so choosing a
    ''' location in one combo does not move the selection in the other. The central entry with code
    ''' 0 is added first, so SelectedIndex 0 selects it. Returns True only if both combos were
    ''' bound.
    ''' </summary>
    Private Function PreparaDatasetEstoques() As Boolean
        Dim DSEstoque As DataSet
        Dim DSEstoqueDestino As DataSet
        Dim i As Integer
        PreparaDatasetEstoques = False
        UsarCLS.RotinaErro = "PreparaDatasetEstoques"
        Try
            DataSet_Estoque = New DataSet
            DataTable_Estoque = New DataTable
            DataSet_Estoque.Tables.Clear()
            DataTable_Estoque.TableName = "Tabela"

            AdicionaColuna(DataTable_Estoque, "Código Estoque", 2)
            AdicionaColuna(DataTable_Estoque, "Nome Estoque", 2)
            DataSet_Estoque.Tables.Add(DataTable_Estoque)

            DSEstoque = New DataSet
            ' Only locations of the configured store (UsarCLS.ConfigLoja) are listed;
            ' UsarCLS.TemWEB is passed through to RetornaDataSet.
            DSEstoque = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, "Select [Código Estoque],[Nome Estoque] from [Estoque Cadastro] where loja=" & UsarCLS.ConfigLoja, UsarCLS.TemWEB)
            AdicionaItemListaEstoque(DataSet_Estoque, "0", "ESTOQUE CENTRAL")
            If DSEstoque.Tables(0).Rows.Count > 0 Then
                For i = 0 To DSEstoque.Tables(0).Rows.Count - 1
                    AdicionaItemListaEstoque(DataSet_Estoque, DSEstoque.Tables(0).Rows(i)("Código Estoque"), DSEstoque.Tables(0).Rows(i)("Nome Estoque"))
                Next
            End If
            cbEstoque.DataSource = DataSet_Estoque.Tables(0)
            cbEstoque.DisplayMember = "Nome Estoque"
            cbEstoque.ValueMember = "Código Estoque"
            cbEstoque.SelectedIndex = 0

            '------------------------------------------------------------------
            DataSet_Estoque_Destino = New DataSet
            DataTable_Estoque_Destino = New DataTable
            DataSet_Estoque_Destino.Tables.Clear()
            DataTable_Estoque_Destino.TableName = "Tabela"

            AdicionaColuna(DataTable_Estoque_Destino, "Código Estoque", 2)
            AdicionaColuna(DataTable_Estoque_Destino, "Nome Estoque", 2)
            DataSet_Estoque_Destino.Tables.Add(DataTable_Estoque_Destino)

            DSEstoqueDestino = New DataSet
            DSEstoqueDestino = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, "Select [Código Estoque],[Nome Estoque] from [Estoque Cadastro] where loja=" & UsarCLS.ConfigLoja, UsarCLS.TemWEB)
            AdicionaItemListaEstoque(DataSet_Estoque_Destino, "0", "ESTOQUE CENTRAL")
            If DSEstoque.Tables(0).Rows.Count > 0 Then
                For i = 0 To DSEstoque.Tables(0).Rows.Count - 1
                    AdicionaItemListaEstoque(DataSet_Estoque_Destino, DSEstoque.Tables(0).Rows(i)("Código Estoque"), DSEstoque.Tables(0).Rows(i)("Nome Estoque"))
                Next
            End If
            cbEstoqueDestino.DataSource = DataSet_Estoque_Destino.Tables(0)
            cbEstoqueDestino.DisplayMember = "Nome Estoque"
            cbEstoqueDestino.ValueMember = "Código Estoque"
            cbEstoqueDestino.SelectedIndex = 0

            PreparaDatasetEstoques = True
        Catch Excp As Exception
            UsarCLS.MontaMsgErro(Excp.Message, True)
            UsarCLS.MontaInsertErro(Excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Forwards to Filtrar. Exceptions that escape it are swallowed here.
    ''' </summary>
    Private Sub StiButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Filtrar()
        Catch Excp As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Gatekeeper for adding an item. The item is added only when the quantity is positive and no
    ''' higher than the quantity in txtQtdeOrigem, and a product code is present. The function
    ''' itself always returns False, whether or not the item was added.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        UsarCLS.RotinaErro = "Filtrar"
        Try
            ' Checks run in this order: a zero or negative quantity, then a quantity above the
            ' source stock, then a missing product. A quantity equal to the available stock is allowed.
            If CDblMister(txtQtdeTransferencia.Text) <= 0 Then
                MontaMsgBox("Digite a quantidade para transferência !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtQtdeTransferencia, False)
                Exit Function
            Else
                If CDblMister(txtQtdeTransferencia.Text) > CDblMister(txtQtdeOrigem.Text) Then
                    MontaMsgBox("Quantidade superior ao disponível !", 2, UsarCLS.paf_nome)
                    LimpaeFoco(txtQtdeTransferencia, False)
                    Exit Function
                End If
            End If
            ' The product check comes after the quantity checks, so an empty product with a bad
            ' quantity reports the quantity problem first.
            If txtCodigoProduto.Text = "" Then
                MontaMsgBox("Escolha um produto para transferência !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            AdicionaCodigo()
        Catch Excp As Exception
            UsarCLS.MontaMsgErro(Excp.Message, True)
            UsarCLS.MontaInsertErro(Excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Tipo 1 gives Decimal, 2 String and 3 DateTime. Any other value leaves DataColumn's default
    ''' type, which is String. Returns False if the column cannot be added, for example because a
    ''' column with the same name already exists.
    ''' </summary>
    Private Function AdicionaColuna(ByVal DTable As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AdicionaColuna = False
        Try
            Dim Column As DataColumn = New DataColumn
            Column.ColumnName = Coluna
            Select Case Tipo
                Case 1 ' numerico
                    Column.DataType = Type.GetType("System.Decimal")
                Case 2
                    Column.DataType = Type.GetType("System.String")
                Case 3 ' Datas
                    Column.DataType = Type.GetType("System.DateTime")
            End Select
            DTable.Columns.Add(Column)
            AdicionaColuna = True
        Catch Excp As Exception
            UsarCLS.MontaMsgErro(Excp.Message, True)
            UsarCLS.MontaInsertErro(Excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Appends one code/name pair to the first table of DS. Both columns are strings, so codes are
    ''' stored as text.
    ''' </summary>
    Private Function AdicionaItemListaEstoque(ByVal DS As DataSet, ByVal CodigoEstoque As String, ByVal NomeEstoque As String) As Boolean
        AdicionaItemListaEstoque = False
        Try
            ' ItemDataRow is a form-level field shared with AdicionaItemLista; it only holds the
            ' row being built at that moment.
            ItemDataRow = DS.Tables(0).NewRow()
            ItemDataRow.Item("Código Estoque") = CodigoEstoque
            ItemDataRow.Item("Nome Estoque") = NomeEstoque
            DS.Tables(0).Rows.Add(ItemDataRow)
            AdicionaItemListaEstoque = True
        Catch Excp As Exception
            UsarCLS.MontaMsgErro(Excp.Message, True)
            UsarCLS.MontaInsertErro(Excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Adds one product to the transfer table. The table is rebuilt when the grid is empty,
    ''' duplicates are rejected, and the unit cost and line value are derived from the purchase
    ''' price and the conversion factor.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal GrupoProduto As String _
    , ByVal SubgrupoProduto As String, ByVal PrecoCompra As String, ByVal UnidadeCompra As String, ByVal UnidadeVenda As String, ByVal QuantidadeTransferencia As String, ByVal Fator As String) As Boolean
        Dim i As Integer
        AdicionaItemLista = False
        UsarCLS.RotinaErro = "AdicionaItemLista"
        Try
            ' Rebuilding here, and not just in AdicionaCodigo, keeps the eight-column layout in
            ' one place; every item passes through this check.
            If GridView2.DataRowCount = 0 Then
                DataSet_Transferencia = New DataSet
                DataTable_Transferencia = New DataTable

                DataSet_Transferencia.Tables.Clear()
                DataTable_Transferencia.TableName = "Tabela"

                AdicionaColuna(DataTable_Transferencia, "Código Produto", 2)
                AdicionaColuna(DataTable_Transferencia, "Nome Produto", 2)
                AdicionaColuna(DataTable_Transferencia, "Unidade Venda", 2)
                AdicionaColuna(DataTable_Transferencia, "Preço Compra", 1)
                AdicionaColuna(DataTable_Transferencia, "Quantidade Transferência", 1)
                AdicionaColuna(DataTable_Transferencia, "Grupo", 2)
                AdicionaColuna(DataTable_Transferencia, "Subgrupo", 2)
                AdicionaColuna(DataTable_Transferencia, "Valor", 1)
                DataSet_Transferencia.Tables.Add(DataTable_Transferencia) ' table name = "Tabela"
            End If
            If GridView2.DataRowCount > 0 Then
                For i = 0 To GridView2.DataRowCount - 1
                    ' Codes are compared as numbers, not as text, so "007" typed against a listed
                    ' "7" counts as a duplicate. On a duplicate, the product box is handed to
                    ' LimpaeFoco and nothing is added.
                    If CDbl(GridView2.GetRowCellDisplayText(i, "Código Produto")) = UsarCLS.CDblMister(CodigoProduto) Then
                        MontaMsgBox("Este produto já está na lista !", 2, UsarCLS.paf_nome)
                        LimpaeFoco(txtCodigoProduto, True)
                        Exit Function
                    End If
                Next
            End If
            ItemDataRow = DataSet_Transferencia.Tables(0).NewRow()
            ItemDataRow.Item("Código Produto") = CodigoProduto
            ItemDataRow.Item("Nome Produto") = NomeProduto
            ItemDataRow.Item("Unidade Venda") = UnidadeVenda
            ItemDataRow.Item("Quantidade Transferência") = QuantidadeTransferencia
            ' Unit cost is the purchase price divided by the factor. For example, price 12 with
            ' factor 6 stores FormataPreco(2).
            ItemDataRow.Item("Preço Compra") = FormataPreco((CDblMister(PrecoCompra) / CDblMister(Fator)))
            ' Line value is the purchase price times the quantity, divided by the factor. For
            ' example, price 12, quantity 3 and factor 6 give 36 / 6 = 6, passed through
            ' FormataPreco.
            ItemDataRow.Item("Valor") = FormataPreco(((CDblMister((CDblMister(PrecoCompra) * CDblMister(QuantidadeTransferencia))) / CDblMister(Fator))))
            ItemDataRow.Item("Grupo") = GrupoProduto
            ItemDataRow.Item("Subgrupo") = SubgrupoProduto
            DataSet_Transferencia.Tables(0).Rows.Add(ItemDataRow)
            ' After the first item is added, source and destination are locked, so every row in
            ' the list belongs to the same pair of locations.
            cbEstoque.Enabled = False
            cbEstoqueDestino.Enabled = False
            LimpaeFoco(txtCodigoProduto, True)
            AdicionaItemLista = True
        Catch Excp As Exception
            UsarCLS.MontaMsgErro(Excp.Message, True)
            UsarCLS.MontaInsertErro(Excp.Message)
        End Try
    End Function
    ''' <summary>
    ''' Clears only the product-entry fields and returns focus to the product code. The grid and its
    ''' rows are kept.
    ''' </summary>
    Private Sub LimpaTextos()
        Try
            chkEncerrada.Checked = False
            txtNomeProduto.Text = ""
            txtGrupo.Text = ""
            txtSubgrupo.Text = ""
            txtPrecoCompra.Text = ""
            txtFator.Text = ""
            txtUnidadeCompra.Text = ""
            txtQtdeTransferencia.Text = ""
            txtQtdeOrigem.Text = ""
            txtQtdeDestino.Text = ""
            txtUnidadeVenda.Text = ""
            txtCodigoProduto.Focus()
        Catch Excp As Exception
        End Try
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            RemoveRowGrid("")
        Catch Excp As Exception
        End Try
    End Sub
    ''' <summary>
    ''' An empty Linha removes the focused row after a Yes/No confirmation. Any other value is
    ''' converted to an integer and used as a row handle, with no confirmation. A non-numeric value
    ''' raises a conversion error, which is reported through UsarCLS. Returns True only when a
    ''' delete was attempted.
    ''' </summary>
    Private Function RemoveRowGrid(ByVal Linha As String) As Boolean
        Dim LinhaNumero As Integer
        RemoveRowGrid = False
        Try
            If GridView2.DataRowCount = 0 Then Exit Function
            If Linha = "" Then
                If MontaMsgBox("Deseja remover o item selecionado ?", 5, UsarCLS.paf_nome) = vbNo Then Exit Function
                GridView2.DeleteRow(GridView2.FocusedRowHandle)
            Else
                LinhaNumero = Linha
                GridView2.DeleteRow(LinhaNumero)
            End If
            RemoveRowGrid = True
        Catch Excp As Exception
            UsarCLS.MontaMsgErro(Excp.Message, True)
            UsarCLS.MontaInsertErro(Excp.Message)
        End Try
    End Function
End Class
