' Drives a form for moving stock between stores: it lays out the product and payables panels from
' a multi-store setting, fills the origin and destination stock lists, and gathers transfer items
' into a grid built on an in-memory DataTable. Items are added through AdicionaItemLista, which
' refuses duplicates and locks both stock selectors once the list has an entry. Items are removed
' through RemoveItem, which calls LiberaCampos when the list empties. The form can only be closed
' while the grid is empty. Whatever rows the grid holds can be printed, previewed or exported.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports DevExpress.XtraGrid.Views

Imports Stimulsoft.Report
Imports Stimulsoft.Report.Export


Imports CrystalDecisions.Shared
Imports CrystalDecisions.Reporting.ExportOptions
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Imports System.ComponentModel

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Public Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Evento Form - Inicialização"
    ''' <summary>
    ''' Runs PageLoad, which returns False only when it hit an exception. In that case PodeFechar is
    ''' set before Close, so the form shuts down immediately instead of showing half-initialised
    ''' controls.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If (PageLoad() = False) Then
                PodeFechar = True
                Me.Close()
                Exit Sub
            End If

            ' Reached only after a successful PageLoad, so pending UI messages such as repaints of
            ' the resized controls are processed before the form is shown.
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True once layout and field reset are done; any exception shows its message and
    ''' leaves the result False.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            Cursor = Cursors.WaitCursor

            ' With the payables panel shown, the product panel shrinks from 944 to 728 wide and
            ' each group/subgroup box halves from 212 to 104. The subgroup label and box move from
            ' x 348 to 240, exactly the 108 taken off txtGrupo, so the two boxes stay side by
            ' side.
            If (UsarCLS.Config_MultiLojas_Gerar_Contas_Pagar_Transferencia_Estoque) Then
                gbContasPagar.Visible = True
                gbProduto.Size = New Size(728, 128)
                txtGrupo.Size = New Size(104, 20)
                txtSubgrupo.Size = New Size(104, 20)
                lblSubgrupo.Location = New Point(240, 72)
                txtSubgrupo.Location = New Point(240, 88)
            Else
                gbContasPagar.Visible = False
                gbProduto.Size = New Size(944, 128)
                txtGrupo.Size = New Size(212, 20)
                txtSubgrupo.Size = New Size(212, 20)
                lblSubgrupo.Location = New Point(348, 72)
                txtSubgrupo.Location = New Point(348, 88)
            End If

            ' Resets every field and the grid after the layout is set, so a freshly opened form
            ' always starts with an empty transfer.
            LimpaCampos()

            PbBarraRodape.Text = "  F2 - Pesquisar Grupo, Subgrupo e Fornecedor  |  F5 - Gravar Transferência e Atualizar Estoque |  F8 - Cancelar "

            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the whole form to a new-transfer state: the responsible user and today's date are
    ''' refilled, all store, product and payables fields are emptied, and the grid is unbound.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            chkEncerrada.Enabled = False
            txtCodigoTransferencia.Text = ""
            txtResponsavel.Text = UsarCLS.ConfigUsuarioNome
            txtDataTransferencia.Text = Now.ToShortDateString
            txtLojaOrigem.Text = ""
            txtNomeOrigem.Text = ""
            txtLojaDestino.Text = ""
            txtNomeDestino.Text = ""

            txtCodigoProduto.Text = ""
            txtNomeProduto.Text = ""
            txtQtdeOrigem.Text = ""
            txtQtdeDestino.Text = ""
            txtQtdeTransferencia.Text = ""
            txtGrupo.Text = ""
            txtSubgrupo.Text = ""

            txtPrecoCompra.Text = ""
            txtUnidadeVenda.Text = ""
            txtFator.Text = ""
            txtUnidadeCompra.Text = ""

            ' Unbinding the grid makes GridView2.DataRowCount zero. That zero is what lets the
            ' form close and what makes AdicionaItemLista build a new table for the next item.
            GridControl1.DataSource = Nothing
            GridView2.ClearColumnsFilter()
            GridView2.OptionsView.ColumnAutoWidth = True

            ' LiberaCampos runs here and also in RemoveItem when the last row goes, so both paths
            ' end the same way.
            LiberaCampos()

            txtLojaOrigem.Focus()

            txtDataVencimento.Text = ""
            txtPlano1.Text = ""
            txtPlano2.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the product details but leaves txtCodigoProduto untouched, unlike LimpaCampos, which
    ''' also empties the code.
    ''' </summary>
    Private Sub LimpaProduto()
        Try
            txtNomeProduto.Text = ""
            txtQtdeOrigem.Text = ""
            txtQtdeDestino.Text = ""
            txtQtdeTransferencia.Text = ""
            txtGrupo.Text = ""
            txtSubgrupo.Text = ""
            txtPrecoCompra.Text = ""
            txtUnidadeVenda.Text = ""
            txtFator.Text = ""
            txtUnidadeCompra.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closing is refused while the grid still has rows; the user must finish the transfer first.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            If (GridView2.DataRowCount > 0) Then
                MontaMsgBox("Encerre esta transferência antes de fechar a tela!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the form, then sets PodeFechar before Close, in the same order the Load handler uses
    ''' when startup fails.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            PodeFechar = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-expands every group after the user regroups the grid, so no transfer row is left hidden
    ''' inside a collapsed group.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a DevExpress print document straight from GridControl1, so it prints exactly the rows
    ''' and columns the grid shows. Returns True only when the document was created and shown; an
    ''' empty grid or an exception returns False.
    ''' </summary>
    Private Function ImprimeProdutos(ByVal Impresso As Boolean, ByVal Titulo As String) As Boolean
        ImprimeProdutos = False

        UsarCLS.RotinaErro = "ImprimeProdutos"

        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            '-----Create a new PrintableComponentLink instance
            Dim link1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())

            '-----Assign a grid to the Component property of the PrintableComponentLink instance
            link1.Component = Me.GridControl1

            ' TituloRelatorio and Figura are form-level fields, set here before CreateDocument
            ' builds the pages with the page-header handler attached below.
            TituloRelatorio = Titulo

            AddHandler link1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim footerArea1 As New DevExpress.XtraPrinting.PageFooterArea()

            '-----Add text strings and built-in fields to the footerArea template
            footerArea1.Content.Add("Página [Page #] of [Pages #]")
            ' The [Page #] and [Pages #] placeholders are filled in by the printing system on each
            ' page.
            footerArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' The PageHeaderFooter gets no header template; only the footer area is used.
            Dim header As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerArea1)
            Figura = PictureBox1.Image

            '-----Assign the created PageHeaderFooter to the link's PageHeaderFooter
            link1.PageHeaderFooter = header
            link1.Margins.Bottom = 70
            ' The larger top margin of 110 against 70 at the bottom leaves more room above the
            ' grid than below it.
            link1.Margins.Top = 110
            link1.Margins.Left = 10
            link1.Margins.Right = 10
            link1.Landscape = False

            link1.PrintingSystem.ShowMarginsWarning = False


            '-----Create

            link1.CreateDocument()


            ' Printing goes to the print dialog only when Impresso is True and a printer name is
            ' set in ImpressoraEscolhida; every other combination opens the preview.
            If Impresso = True Then
                If ImpressoraEscolhida <> "" Then
                    link1.PrintDlg()
                Else
                    link1.ShowPreviewDialog()
                End If
            Else
                link1.ShowPreviewDialog()
            End If
            ' The printing system is created inline in the constructor, so it is disposed
            ' explicitly along with the link.
            link1.PrintingSystem.Dispose()
            link1.Dispose()


            ImprimeProdutos = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Try
            ' Always passes False, so this menu item only previews; the title names the origin and
            ' destination stores as they appear on screen.
            ImprimeProdutos(False, "Transferência Estoque Lojas: " & txtNomeOrigem.Text & " para " & txtNomeDestino.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each export refuses an empty grid and then writes to a fixed reports folder under a default
    ''' file name with a matching file-type filter.
    ''' </summary>
    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "TransferenciadeEstoqueLojas.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "TransferenciadeEstoqueLojas.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "TransferenciadeEstoqueLojas.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Estoque"

    ''' <summary>
    ''' Fills the two stock selectors from the stock register of the configured store
    ''' (UsarCLS.ConfigLoja). Each list starts with a code "0" entry named ESTOQUE CENTRAL, followed
    ''' by one row per registered stock.
    ''' </summary>
    Private Function PreparaDatasetEstoques() As Boolean
        PreparaDatasetEstoques = False

        UsarCLS.RotinaErro = "PreparaDatasetEstoques"

        Try
            ' Each selector gets its own DataSet because two combo boxes bound to the same
            ' DataTable share one binding position, so choosing an origin would also move the
            ' destination.
            DataSet_Estoque = New DataSet
            DataTable_Estoque = New DataTable
            DataSet_Estoque.Tables.Clear()
            DataTable_Estoque.TableName = "Tabela"

            Call AdicionaColuna(DataTable_Estoque, "Código Estoque", 2)
            Call AdicionaColuna(DataTable_Estoque, "Nome Estoque", 2)

            DataSet_Estoque.Tables.Add(DataTable_Estoque)

            Dim DadosFornecedores As New DataSet
            Dim SQL As String

            SQL = "SELECT [Código Estoque], [Nome Estoque] FROM [Estoque Cadastro]"
            SQL = SQL & " WHERE Loja = " & UsarCLS.ConfigLoja

            DadosFornecedores = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, SQL, UsarCLS.TemWEB)

            Call AdicionaItemListaEstoque( _
            DataSet_Estoque, _
            "0", _
            "ESTOQUE CENTRAL")

            ' Rows are only appended when the query returned some; with none, the list holds just
            ' the central entry.
            If DadosFornecedores.Tables(0).Rows.Count > 0 Then
                For I As Integer = 0 To (DadosFornecedores.Tables(0).Rows.Count - 1)
                    Call AdicionaItemListaEstoque( _
                    DataSet_Estoque, _
                    CStr(DadosFornecedores.Tables(0).Rows(I).Item("Código Estoque")), _
                    CStr(DadosFornecedores.Tables(0).Rows(I).Item("Nome Estoque")))
                Next
            End If

            cbEstoque.DataSource = DataSet_Estoque.Tables(0)

            cbEstoque.DisplayMember = "Nome Estoque"
            cbEstoque.ValueMember = "Código Estoque"

            DataSet_Estoque_Destino = New DataSet
            DataTable_Estoque_Destino = New DataTable
            DataSet_Estoque_Destino.Tables.Clear()
            DataTable_Estoque_Destino.TableName = "Tabela"

            Call AdicionaColuna(DataTable_Estoque_Destino, "Código Estoque", 2)
            Call AdicionaColuna(DataTable_Estoque_Destino, "Nome Estoque", 2)

            DataSet_Estoque_Destino.Tables.Add(DataTable_Estoque_Destino)

            Dim DadosFornecedores_Destino As New DataSet
            Dim SQL_Destino As String

            SQL_Destino = "SELECT [Código Estoque], [Nome Estoque] FROM [Estoque Cadastro]"
            SQL_Destino = SQL_Destino & " WHERE Loja = " & UsarCLS.ConfigLoja

            DadosFornecedores_Destino = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, SQL_Destino, UsarCLS.TemWEB)

            Call AdicionaItemListaEstoque( _
            DataSet_Estoque_Destino, _
            "0", _
            "ESTOQUE CENTRAL")

            If DadosFornecedores.Tables(0).Rows.Count > 0 Then
                For I As Integer = 0 To (DadosFornecedores.Tables(0).Rows.Count - 1)
                    Call AdicionaItemListaEstoque( _
                    DataSet_Estoque_Destino, _
                    CStr(DadosFornecedores.Tables(0).Rows(I).Item("Código Estoque")), _
                    CStr(DadosFornecedores.Tables(0).Rows(I).Item("Nome Estoque")))
                Next
            End If

            cbEstoqueDestino.DataSource = DataSet_Estoque_Destino.Tables(0)

            cbEstoqueDestino.DisplayMember = "Nome Estoque"
            cbEstoqueDestino.ValueMember = "Código Estoque"

            ' Index 0 is the central entry added first, so both selectors start on ESTOQUE
            ' CENTRAL.
            cbEstoque.SelectedIndex = 0
            cbEstoqueDestino.SelectedIndex = 0

            PreparaDatasetEstoques = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds a column of the type chosen by Tipo: 1 Decimal, 2 String, 3 DateTime. Any other value
    ''' leaves the DataColumn's default String type. Returns False and reports the error if the add
    ''' fails, for example on a duplicate column name.
    ''' </summary>
    Private Function AdicionaColuna(ByVal DTable As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AdicionaColuna = False

        UsarCLS.RotinaErro = "AdicionaColuna"

        Try
            Dim DC As DataColumn = New DataColumn
            DC.ColumnName = Coluna

            If Tipo = 1 Then
                DC.DataType = System.Type.GetType("System.Decimal")
            ElseIf Tipo = 2 Then
                DC.DataType = System.Type.GetType("System.String")
            ElseIf Tipo = 3 Then
                DC.DataType = System.Type.GetType("System.DateTime")
            End If

            DTable.Columns.Add(DC)

            AdicionaColuna = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends one code/name row to the first table of DS, which must already have both columns. It
    ''' goes through the shared ItemDataRow field, also used by AdicionaItemLista.
    ''' </summary>
    Private Function AdicionaItemListaEstoque( _
    ByVal DS As DataSet, _
    ByVal CodigoEstoque As String, _
    ByVal NomeEstoque As String) As Boolean

        AdicionaItemListaEstoque = False

        ' Replaces the caller's routine name, as the other helpers in this form do.
        UsarCLS.RotinaErro = "AdicionaItemListaEstoque"

        Try
            ItemDataRow = DS.Tables(0).NewRow
            ItemDataRow.Item("Código Estoque") = CodigoEstoque
            ItemDataRow.Item("Nome Estoque") = NomeEstoque
            DS.Tables(0).Rows.Add(ItemDataRow)
            AdicionaItemListaEstoque = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Adiciona Item na lista"

    ''' <summary>
    ''' Adds one product to the transfer list: builds the table on the first item, rejects a code
    ''' already listed, stores unit cost and line value, and then locks both stock selectors.
    ''' </summary>
    Private Function AdicionaItemLista( _
    ByVal CodigoProduto As String, _
    ByVal NomeProduto As String, _
    ByVal GrupoProduto As String, _
    ByVal SubgrupoProduto As String, _
    ByVal PrecoCompra As String, _
    ByVal UnidadeCompra As String, _
    ByVal UnidadeVenda As String, _
    ByVal QuantidadeTransferencia As String, _
    ByVal Fator As String) As Boolean

        AdicionaItemLista = False

        UsarCLS.RotinaErro = "AdicionaItemLista"

        Try
            ' The table is rebuilt whenever the grid has no rows, so after the last item is
            ' removed the next item starts a new table instead of appending to the old one.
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
                DataSet_Transferencia.Tables.Add(DataTable_Transferencia)
            End If

            If GridView2.DataRowCount > 0 Then
                For I As Integer = 0 To GridView2.DataRowCount - 1

                    ' Codes are compared as numbers, so "007" and "7" count as the same product. A
                    ' match shows a message, clears the code box, and exits with False without
                    ' adding anything.
                    If CDbl(GridView2.GetRowCellDisplayText(I, "Código Produto")) = UsarCLS.CDblMister(CodigoProduto) Then
                        MontaMsgBox("Este produto já está na lista!", 2, UsarCLS.paf_nome)
                        LimpaeFoco(txtCodigoProduto, True)
                        Exit Function
                    End If

                Next
            End If

            ItemDataRow = DataSet_Transferencia.Tables(0).NewRow

            ItemDataRow.Item("Código Produto") = CodigoProduto
            ItemDataRow.Item("Nome Produto") = NomeProduto
            ItemDataRow.Item("Unidade Venda") = UnidadeVenda
            ItemDataRow.Item("Quantidade Transferência") = QuantidadeTransferencia
            ' Preço Compra is the purchase price divided by Fator, and Valor is price times
            ' quantity divided by Fator. For example, price 12, fator 6 and quantity 3 give 2 and
            ' 6, both passed through FormataPreco.
            ItemDataRow.Item("Preço Compra") = FormataPreco((CDblMister(PrecoCompra) / CDblMister(Fator)))
            ItemDataRow.Item("Valor") = FormataPreco((UsarCLS.CDblMister(PrecoCompra) * UsarCLS.CDblMister(QuantidadeTransferencia)) / CDblMister(Fator))
            ItemDataRow.Item("Grupo") = GrupoProduto
            ItemDataRow.Item("Subgrupo") = SubgrupoProduto
            DataSet_Transferencia.Tables(0).Rows.Add(ItemDataRow)

            ' Once an item exists, origin and destination can no longer be changed, so every line
            ' in the list belongs to the same pair of stocks.
            cbEstoque.Enabled = False
            cbEstoqueDestino.Enabled = False

            LimpaeFoco(txtCodigoProduto, True)

            AdicionaItemLista = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            RemoveItem("")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Linha empty means the focused row, after a confirmation prompt; a reply of 7 to that prompt
    ''' returns False with nothing removed. Any other Linha is converted with CInt and used as a row
    ''' handle. A non-numeric value throws, which is reported and returns False.
    ''' </summary>
    Private Function RemoveItem(ByVal Linha As String) As Boolean
        RemoveItem = False

        UsarCLS.RotinaErro = "RemoveItem"

        Try
            If GridView2.DataRowCount = 0 Then
                RemoveItem = False
                Exit Function
            End If

            If Linha = "" Then
                If MontaMsgBox("Deseja remover o item selecionado?", 5, UsarCLS.paf_nome) = 7 Then
                    RemoveItem = False
                    Exit Function
                End If

                GridView2.DeleteRow(GridView2.FocusedRowHandle)
            Else
                GridView2.DeleteRow(CInt(Linha))
            End If

            ' When the last row is deleted, LiberaCampos is called, the same call LimpaCampos
            ' makes.
            If GridView2.DataRowCount = 0 Then
                LiberaCampos()
            End If

            RemoveItem = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets Valor to quantity times the row's Preço Compra. Because that price was already divided
    ''' by Fator when the row was added, this matches the insertion value apart from FormataPreco
    ''' rounding: quantity 3 at 2 gives 6. Errors are ignored and the row is left as it was.
    ''' </summary>
    Private Sub CalculaLinha(ByVal Linha As Integer)
        Try
            GridView2.SetRowCellValue(Linha, "Valor", _
            (UsarCLS.CDblMister(GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência")) _
             * UsarCLS.CDblMister(GridView2.GetRowCellDisplayText(Linha, "Preço Compra"))))

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns False on an empty grid; otherwise recomputes every row and returns True.
    ''' </summary>
    Private Function RecalculaLinhasLojas(ByVal LojaEscolhida As String, ByVal ColunaFornecedor As String) As Boolean
        RecalculaLinhasLojas = False

        ' Appends to RotinaErro instead of replacing it, so an error report names both the
        ' caller's routine and this one.
        UsarCLS.RotinaErro &= "_RecalculaLinhasLojas"

        Try

            If GridView2.DataRowCount = 0 Then
                RecalculaLinhasLojas = False
                Exit Function
            End If

            Dim TotalTotal As Decimal = 0

            For I As Integer = 0 To (GridView2.DataRowCount - 1)
                ' Diferença is current minus counted quantity, and Valor is then Diferença times
                ' Preço Compra. For example, 10 current, 7 counted and price 2 give 3 and 6. Valor
                ' reads Diferença back from the cell just written, so the two steps must stay in
                ' this order.
                GridView2.SetRowCellValue(I, "Diferença", _
                    UsarCLS.CDblMister(GridView2.GetRowCellDisplayText(I, "Quantidade Atual")) _
                                          - UsarCLS.CDblMister(GridView2.GetRowCellDisplayText(I, "Quantidade Contada")))
                GridView2.SetRowCellValue(I, "Valor", _
                   UsarCLS.CDblMister(GridView2.GetRowCellDisplayText(I, "Diferença")) _
                                         * UsarCLS.CDblMister(GridView2.GetRowCellDisplayText(I, "Preço Compra")))
            Next

            RecalculaLinhasLojas = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

End Class
