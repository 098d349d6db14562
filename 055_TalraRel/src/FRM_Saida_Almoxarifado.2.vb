' Runs the warehouse-outflow form. On load, FrmLoad sets the title, the default date and the
' reason list. It reads whether the reason is locked and then calls FrmClear, which resets the
' fields and runs a stored procedure that clears composition records. AdicionaItemLista collects
' products into DataSet_Transferencia, and for unprocessed composite items it also records their
' components under the row's GUID. ApagaRowGrid removes rows and deletes those components again.
' Printing and export work from the grid. The methods share form fields (BloqueiaMotivo,
' ItemDataRow, TituloRelatorio, Figura), so FrmLoad must set BloqueiaMotivo before it calls
' FrmClear.
Imports Util

Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils

Imports DevExpress.XtraPrinting
Imports Microsoft
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Partial Public Class FRM_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If FrmLoad fails, AllowClose is raised before Close, the same as FrmClose does, and
    ''' FrmEvento is skipped. Any exception here is swallowed with no message.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            If FrmLoad() = False Then
                AllowClose = True
                Me.Close()
                Exit Sub
            End If

            FrmEvento()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the reason list is filled and the lock flag is read. The two True
    ''' branches differ only in the combo style and the value of BloqueiaMotivo.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False

        Try

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            If Licenca_Multilojas = True Then
                Me.Text = "Saída de Almoxarifado - Loja: " & UsarCLS.ConfigLojaPadraoTexto
            Else
                Me.Text = "Saída de Almoxarifado"
            End If

            ' When the INI key "Peltebex" under "Dados do Cliente" is "1", the yesterday box is
            ' checked before FrmClear runs, so the first outflow date it writes is yesterday's.
            If CStr(UsarCLS.CampoLeINI("Dados do Cliente", "Peltebex", "0", UsarCLS.arqConfig)) = "1" Then
                Me.chkDataOntem.Checked = True
            End If

            If PreencheComboBox(CbMotivo, "select Motivo from [Motivo Almoxarifado] Order By Motivo", "Motivo", "") = False Then
                FrmLoad = False
                Exit Function
            End If

            ' CampoOptional leaves the column value in UsarCLS.Retorno1, and the next test reads
            ' it from there. This call must therefore come before that read.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDadosLocal, "SELECT     [Bloqueia Motivo Almoxarifado] FROM         [Configurações Controles]", False, False, "Bloqueia Motivo Almoxarifado") = False Then
                FrmLoad = False
                Exit Function
            End If

            ' A locked reason uses DropDownList so only listed reasons can be chosen, and FrmClear
            ' then selects the first one. When unlocked, free text is allowed and FrmClear blanks
            ' the combo.
            If CBool2(UsarCLS.Retorno1) = True Then
                CbMotivo.DropDownStyle = ComboBoxStyle.DropDownList
                BloqueiaMotivo = True
                FrmClear()
                FrmLoad = True
            Else
                CbMotivo.DropDownStyle = ComboBoxStyle.DropDown
                BloqueiaMotivo = False
                FrmClear()
                FrmLoad = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, 0)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Resets the header, product fields, grid and reason, then empties the composition records
    ''' with Composicoes_Almoxarifado_Limpa. It runs at load and again inside FrmClose.
    ''' </summary>
    Private Sub FrmClear()
        Try

            ' The closed-state box is locked here. Any later change to it happens outside this
            ' method.
            Me.chkEncerrada.Enabled = False

            EmBranco(txtCodigoTransferencia)
            Me.txtResponsavel.Text = UsarCLS.ConfigUsuarioNome

            ' Uses the current time or one day before it, following chkDataOntem. The value goes
            ' through CDate2 before it is shown.
            If chkDataOntem.Checked = False Then
                Me.txtDataTransferencia.Text = CDate2(CStr(Now))
            Else
                Me.txtDataTransferencia.Text = CDate2(CStr(DateAdd(DateInterval.Day, -1, Now)))
            End If

            EmBranco(txtCodigoProduto)
            EmBranco(txtNomeProduto)
            EmBranco(txtQtdeOrigem)
            EmBranco(txtQtdeTransferencia)
            EmBranco(txtGrupo)
            EmBranco(txtSubgrupo)
            EmBranco(txtPrecoCompra)
            EmBranco(txtUnidadeVenda)
            EmBranco(txtFator)
            EmBranco(txtUnidadeCompra)

            ' Detaching the data source empties GridView2, so DataRowCount becomes 0. The next
            ' AdicionaItemLista call then builds a new table.
            GridControl1.DataSource = Nothing
            Me.GridView2.ClearColumnsFilter()
            GridView2.OptionsView.ColumnAutoWidth = True

            ' Reads BloqueiaMotivo, which FrmLoad sets before it calls this method.
            If BloqueiaMotivo = False Then
                EmBranco(CbMotivo)
            Else
                CbMotivo.SelectedIndex = 0
            End If

            ' If the stored procedure fails, the method warns and returns before LiberaCampos, so
            ' the fields keep their current enabled state.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Execute Composicoes_Almoxarifado_Limpa", False) = False Then
                MsgBox("Erro ao limpar registros !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            LiberaCampos()

        Catch ex As Exception
            MsgBox(ex.Message, 0)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the same product fields as FrmClear but leaves txtCodigoProduto untouched, so the
    ''' code just typed stays in place.
    ''' </summary>
    Private Sub LimpaProduto()
        Try

            EmBranco(txtNomeProduto)
            EmBranco(txtQtdeOrigem)
            EmBranco(txtQtdeTransferencia)
            EmBranco(txtGrupo)
            EmBranco(txtSubgrupo)
            EmBranco(txtPrecoCompra)
            EmBranco(txtUnidadeVenda)
            EmBranco(txtFator)
            EmBranco(txtUnidadeCompra)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closing is refused while GridView2 still holds rows, so an outflow with items has to be
    ''' finalized first.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try

            If GridView2.DataRowCount > 0 Then
                MsgBox("Encerre esta saída antes de fechar a tela !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            FrmClose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' FrmClear runs first, so the composition cleanup procedure also runs on every close through
    ''' this path.
    ''' </summary>
    Private Sub FrmClose()
        Try

            FrmClear()
            AllowClose = True
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps every group open after the user groups by a column.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try

            Me.GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Passes False, so ImprimeAlmoxarifado always ends in the preview window here.
    ''' </summary>
    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Try

            ImprimeAlmoxarifado(False)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets TituloRelatorio for the printed header. In multi-store mode it appends the store code
    ''' and store name before crtTextoFixo formats the text with 86 and 3.
    ''' </summary>
    Private Sub FrmHead(ByVal Relatorio As String)
        Try

            If Licenca_Multilojas = False Then
                TituloRelatorio = UsarCLS.crtTextoFixo(Relatorio, 86, 3)
            Else
                TituloRelatorio = UsarCLS.crtTextoFixo(Relatorio & " Loja: " & UsarCLS.ConfigLoja & " - " & UsarCLS.ConfigLojaPadraoTexto, 86, 3)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, 0)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a print document from GridControl1 with a page-number footer and a header drawn by
    ''' Link_CreatePageHeaderArea. It returns False on an empty grid or on an exception.
    ''' </summary>
    Private Function ImprimeAlmoxarifado(ByVal arzImpresso As Boolean) As Boolean
        ImprimeAlmoxarifado = False
        Dim Link As PrintableComponentLink = Nothing

        Try

            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Link = New PrintableComponentLink(New PrintingSystem())
            Link.Component = GridControl1

            ' TituloRelatorio and Figura are set before CreateDocument, because the header event
            ' is raised while the document is being built.
            FrmHead("Saída de Almoxarifado")
            AddHandler Link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim PageFooterArea1 As New PageFooterArea()
            ' XtraPrinting fills [Page #] and [Pages #] with the page number and page count.
            PageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            PageFooterArea1.LineAlignment = BrickAlignment.Near
            Dim pageHeaderFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooterArea1)

            Figura = PictureBox1.Image

            Link.PageHeaderFooter = pageHeaderFooter

            ' XtraPrinting margins are in hundredths of an inch. The 110 top margin is larger than
            ' the 70 bottom margin.
            Link.Margins.Bottom = 70
            Link.Margins.Top = 110
            Link.Margins.Left = 10
            Link.Margins.Right = 10
            Link.Landscape = False
            Link.PrintingSystem.ShowMarginsWarning = False

            ' Create a Preview document.
            Link.CreateDocument()

            ' Show a Document Preview window
            If arzImpresso = False Then
                Link.ShowPreviewDialog()
                ImprimeAlmoxarifado = True
                Exit Function
            End If

            ' With arzImpresso True, an empty ImpressoraEscolhida still gives a preview, and any
            ' other value opens the print dialog.
            If ImpressoraEscolhida = "" Then
                Link.ShowPreviewDialog()
                ImprimeAlmoxarifado = True
            Else
                Link.PrintDlg()
                ImprimeAlmoxarifado = True
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message, 0)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
            ' ShowPreviewDialog and PrintDlg are modal, so the PrintingSystem is disposed only
            ' after the user closes them. It is also disposed when an exception occurs.
            If Link IsNot Nothing Then Link.PrintingSystem.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' All three export handlers refuse an empty grid and pass a fixed folder, a default file name
    ''' and a file filter. The Excel export is given GridControl1, and the text and HTML exports are
    ''' given GridView2.
    ''' </summary>
    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try

            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "SaidaAlmoxarifado.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch Ex As Exception
            MsgBox(Ex.Message, 0)
        End Try
    End Sub

    ''' <summary>
    ''' Same empty-grid check as the Excel export. The last two arguments, "" and True, go straight
    ''' to ExportaRelatoriosTXT.
    ''' </summary>
    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try

            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "SaidaAlmoxarifado.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch Ex As Exception
            MsgBox(Ex.Message, 0)
        End Try
    End Sub

    ''' <summary>
    ''' Same empty-grid check, with a fixed folder and an .html default name.
    ''' </summary>
    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try

            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "SaidaAlmoxarifado.html", "Arquivos Texto (*.html)|*.html")

        Catch Ex As Exception
            MsgBox(Ex.Message, 0)
        End Try
    End Sub

#Region "Estoque"

    ''' <summary>
    ''' Builds two stock lists for the origin and destination combos. Each list starts with code
    ''' "0", "ESTOQUE CENTRAL", followed by the rows of [Estoque Cadastro] for the current store.
    ''' Each combo gets its own DataTable so their selections do not move together, as they would on
    ''' one shared source.
    ''' </summary>
    Private Function PreparaDatasetEstoques() As Boolean
        PreparaDatasetEstoques = False

        Try

            DataSet_Estoque = New DataSet
            DataTable_Estoque = New DataTable
            Dim DataSet_Estoque_Lista As New DataSet
            Dim Sql As String

            DataSet_Estoque.Tables.Clear()

            DataTable_Estoque.TableName = "Tabela"
            AdicionaColuna(DataTable_Estoque, "Código Estoque", 2)
            AdicionaColuna(DataTable_Estoque, "Nome Estoque", 2)

            DataSet_Estoque.Tables.Add(DataTable_Estoque)

            DataSet_Estoque_Lista = New DataSet
            ' The store number is concatenated into the SQL text. If the store has no rows, the
            ' list holds only the central entry.
            Sql = "SELECT [Código Estoque], [Nome Estoque] FROM [Estoque Cadastro] WHERE Loja = " & UsarCLS.ConfigLoja
            DataSet_Estoque_Lista = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, Sql, UsarCLS.TemWEB)

            ' The central entry is added before the query rows, so index 0 is always code "0".
            AdicionaItemListaEstoque(DataSet_Estoque, "0", "ESTOQUE CENTRAL")

            Dim RCont As Integer

            If DataSet_Estoque_Lista.Tables(0).Rows.Count > 0 Then
                For RCont = 0 To DataSet_Estoque_Lista.Tables(0).Rows.Count - 1
                    AdicionaItemListaEstoque(DataSet_Estoque, CStr(DataSet_Estoque_Lista.Tables(0).Rows(RCont)("Código Estoque")), CStr(DataSet_Estoque_Lista.Tables(0).Rows(RCont)("Nome Estoque")))
                Next
            End If

            Me.cbEstoque.DataSource = DataSet_Estoque.Tables(0)
            Me.cbEstoque.DisplayMember = "Nome Estoque"
            Me.cbEstoque.ValueMember = "Código Estoque"

            DataSet_Estoque_Destino = New DataSet
            DataTable_Estoque_Destino = New DataTable
            Dim DataSet_Estoque_Lista_2 As New DataSet

            DataSet_Estoque_Destino.Tables.Clear()

            DataTable_Estoque_Destino.TableName = "Tabela"
            AdicionaColuna(DataTable_Estoque_Destino, "Código Estoque", 2)
            AdicionaColuna(DataTable_Estoque_Destino, "Nome Estoque", 2)

            DataSet_Estoque_Destino.Tables.Add(DataTable_Estoque_Destino)

            DataSet_Estoque_Lista_2 = New DataSet
            Sql = "SELECT [Código Estoque], [Nome Estoque] FROM [Estoque Cadastro] WHERE Loja = " & UsarCLS.ConfigLoja
            DataSet_Estoque_Lista_2 = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, Sql, UsarCLS.TemWEB)

            AdicionaItemListaEstoque(DataSet_Estoque_Destino, "0", "ESTOQUE CENTRAL")

            If DataSet_Estoque_Lista.Tables(0).Rows.Count > 0 Then
                For RCont = 0 To DataSet_Estoque_Lista.Tables(0).Rows.Count - 1
                    AdicionaItemListaEstoque(DataSet_Estoque_Destino, CStr(DataSet_Estoque_Lista.Tables(0).Rows(RCont)("Código Estoque")), CStr(DataSet_Estoque_Lista.Tables(0).Rows(RCont)("Nome Estoque")))
                Next
            End If

            Me.cbEstoqueDestino.DataSource = DataSet_Estoque_Destino.Tables(0)
            Me.cbEstoqueDestino.DisplayMember = "Nome Estoque"
            Me.cbEstoqueDestino.ValueMember = "Código Estoque"

            ' Both combos start on index 0, which is "ESTOQUE CENTRAL".
            Me.cbEstoque.SelectedIndex = 0
            Me.cbEstoqueDestino.SelectedIndex = 0

            PreparaDatasetEstoques = True
            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message, 0)
        End Try
        Exit Function

    End Function

    ''' <summary>
    ''' Tipo 1 gives Decimal, 2 gives String and 3 gives DateTime. Any other value leaves the
    ''' DataColumn default type, which is String. A duplicate column name throws, and the error is
    ''' logged and False is returned.
    ''' </summary>
    Private Function AdicionaColuna(ByVal DTable As DataTable, ByVal Coluna As String, _
        ByVal Tipo As Integer) As Boolean
        AdicionaColuna = False
        UsarCLS.RotinaErro = "AdicionaColuna"

        Try

            Dim column As New DataColumn()

            column.ColumnName = Coluna

            Select Case Tipo
                Case 1
                    column.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    column.DataType = System.Type.GetType("System.String")
                Case 3
                    column.DataType = System.Type.GetType("System.DateTime")
            End Select

            DTable.Columns.Add(column)

            AdicionaColuna = True
            Exit Function

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends one code/name row to the first table of DS through the shared ItemDataRow field. DS
    ''' must already hold a table with both columns, otherwise the error is logged and False is
    ''' returned.
    ''' </summary>
    Private Function AdicionaItemListaEstoque(ByVal DS As DataSet, ByVal CodigoEstoque As String, ByVal NomeEstoque As String) As Boolean
        AdicionaItemListaEstoque = False
        UsarCLS.RotinaErro = "AdicionaItemListaEstoque"

        Try

            ItemDataRow = DS.Tables(0).NewRow()
            ItemDataRow("Código Estoque") = CodigoEstoque
            ItemDataRow("Nome Estoque") = NomeEstoque

            DS.Tables(0).Rows.Add(ItemDataRow)

            AdicionaItemListaEstoque = True
            Exit Function

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Appends one product to DataSet_Transferencia. The table is recreated only while GridView2
    ''' has no rows, so the first item of each outflow starts a fresh table and later items add to
    ''' it. Values arrive as strings, and the DataTable converts them to the column types. The
    ''' Boolean flags land in string columns.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal CodigoProduto As String, _
        ByVal NomeProduto As String, ByVal GrupoProduto As String, _
        ByVal SubgrupoProduto As String, ByVal PrecoCompra As String, _
       ByVal UnidadeCompra As String, ByVal UnidadeVenda As String, _
      ByVal QuantidadeTransferencia As String, ByVal Fator As String, _
      ByVal Motivo As String, _
        ByVal Composto As Boolean, ByVal Processado As Boolean, _
        Optional ByVal Guid As String = "") As Boolean
        AdicionaItemLista = False
        'Precocompra := Preço/Unidade de Compra
        UsarCLS.RotinaErro = "AdicionaItemLista"

        Try


            If GridView2.DataRowCount = 0 Then
                DataSet_Transferencia = New DataSet
                DataTable_Transferencia = New DataTable

                DataSet_Transferencia.Tables.Clear()
                DataTable_Transferencia.TableName = "Tabela"
                AdicionaColuna(DataTable_Transferencia, "Código Produto", 2)
                AdicionaColuna(DataTable_Transferencia, "Nome Produto", 2)
                AdicionaColuna(DataTable_Transferencia, "Unidade Venda", 2)
                AdicionaColuna(DataTable_Transferencia, "Preço Compra", 1)
                AdicionaColuna(DataTable_Transferencia, "Quantidade Saída", 1)
                AdicionaColuna(DataTable_Transferencia, "Grupo", 2)
                AdicionaColuna(DataTable_Transferencia, "Subgrupo", 2)
                AdicionaColuna(DataTable_Transferencia, "Valor", 1)
                AdicionaColuna(DataTable_Transferencia, "Motivo", 2)
                AdicionaColuna(DataTable_Transferencia, "Composto", 2)
                AdicionaColuna(DataTable_Transferencia, "Processado", 2)
                AdicionaColuna(DataTable_Transferencia, "GUID", 2)

                DataSet_Transferencia.Tables.Add(DataTable_Transferencia)
            End If

            ItemDataRow = DataSet_Transferencia.Tables(0).NewRow()
            ItemDataRow("Código Produto") = CodigoProduto
            ItemDataRow("Nome Produto") = NomeProduto
            ItemDataRow("Unidade Venda") = UnidadeVenda
            ItemDataRow("Quantidade Saída") = QuantidadeTransferencia
            ' Both prices are per sale unit. For example, with PrecoCompra 12, Fator 6 and
            ' quantity 3, Preço Compra is 12 / 6 = 2 and Valor is 12 × 3 / 6 = 6.
            ItemDataRow("Preço Compra") = FormataPreco(CStr(CDbl2(PrecoCompra) / CDbl2(Fator)))
            ItemDataRow("Valor") = FormataPreco(CStr(CDbl2(CStr(CDbl2(PrecoCompra) * CDbl2(QuantidadeTransferencia))) / CDbl2(Fator)))
            ItemDataRow("Grupo") = GrupoProduto
            ItemDataRow("Subgrupo") = SubgrupoProduto
            ItemDataRow("Motivo") = Motivo
            ItemDataRow("Composto") = Composto
            ItemDataRow("Processado") = Processado
            ItemDataRow("GUID") = Guid
            DataSet_Transferencia.Tables(0).Rows.Add(ItemDataRow)

            ' Origin and destination are locked once the list has an item. ApagaRowGrid calls
            ' LiberaCampos after the last row is removed.
            Me.cbEstoque.Enabled = False
            Me.cbEstoqueDestino.Enabled = False

            ' LimpaeFoco with txtCodigoProduto gets the entry ready for the next product code.
            LimpaeFoco(Me.txtCodigoProduto, True)

            ' Only composite items not yet processed get their components recorded, keyed by the
            ' product code, the row's GUID and mode 2. ApagaRowGrid later deletes them with the
            ' same three values. If recording fails, the row has already been added and the
            ' function returns False.
            If Composto = True And Processado = False Then
                If UsarCLS.GravaComposicoesAumoxarifado(CInt(CodigoProduto), QuantidadeTransferencia, Guid, 2) = False Then
                    Exit Function
                End If
            End If

            AdicionaItemLista = True
            Exit Function

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Does the same as the cancel-line menu item: removes the focused row after confirmation.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ApagaRowGrid("")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' An empty Linha makes ApagaRowGrid ask for confirmation and work on the focused row.
    ''' </summary>
    Private Sub PbMenuOperacoesCancelamentoLinha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesCancelamentoLinha.Click
        Try

            ApagaRowGrid("")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With an empty Linha, the method confirms, deletes the component records of an unprocessed
    ''' composite row, then deletes the focused row. Any other Linha is parsed as a row handle and
    ''' deleted with no prompt and no component cleanup. It returns False for an empty grid, a
    ''' refusal or a failed cleanup.
    ''' </summary>
    Private Function ApagaRowGrid(ByVal Linha As String) As Boolean
        ApagaRowGrid = False
        UsarCLS.RotinaErro = "ApagaRowGrid"

        Try

            'Apaga a linha
            If GridView2.DataRowCount = 0 Then
                ApagaRowGrid = False
                Exit Function
            End If

            If Linha = "" Then
                ' MontaMsgBox is called with style 5, and its result is converted to a number and
                ' compared with MsgBoxResult.No.
                If CDbl(MontaMsgBox("Deseja remover o item selecionado?", 5, UsarCLS.paf_nome)) = MsgBoxResult.No Then
                    ApagaRowGrid = False
                    Exit Function
                End If

                ' The flags are read back from the string columns written by AdicionaItemLista.
                ' The GUID passed on must match the one given to GravaComposicoesAumoxarifado.
                If CBool(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Composto") = True And GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Processado") = False) Then
                    If DeletaComposicoesLinha(CInt(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Código Produto")), CStr(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "GUID")), 2) = False Then
                        Exit Function
                    End If
                End If

                Me.GridView2.DeleteRow(GridView2.FocusedRowHandle)
            Else
                Me.GridView2.DeleteRow(CInt(Linha))
            End If

            ' Once the last row is gone, LiberaCampos runs so a new outflow can start, and the
            ' next added item rebuilds the table.
            If Me.GridView2.DataRowCount = 0 Then
                LiberaCampos()
            End If

            ApagaRowGrid = True
            Exit Function
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
