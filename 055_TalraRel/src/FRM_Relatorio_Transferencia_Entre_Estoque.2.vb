' Produces a report of stock-to-stock transfers for a date range and a set of stores, shown in a
' grid grouped by the levels the user ticks. Load runs PageLoad, which sets the default checkboxes
' and the store list and then calls ConfiguraColuna once to build the grouping. Filtrar builds a
' grouped SUM query whose SELECT and GROUP BY lists follow the same checkboxes, loads it into
' GridControl1, and stores the store and period pieces used in file names and the print title. Any
' later checkbox change rebuilds the layout and clears the data, so the user must filter again
' before printing or exporting.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid

Imports System.Text.RegularExpressions

Imports System.Windows.Forms
Imports System.Net.Mail


Imports System.Data.SqlClient

Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Imaging

Partial Public Class FRM_Relatorio_Transferencia_Entre_Estoque
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Variaveis Diversas"

#End Region

    ''' <summary>
    ''' Closes the form at once when PageLoad reports failure; DoEvents lets the form finish drawing
    ''' before the user acts.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            Else
                Application.DoEvents()
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every step completes; on an exception it shows and logs the error and
    ''' returns False, so the Load handler closes the form. Finally always clears CarregandoTela.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' Error-context fields on UsarCLS are set first, so a failure in any later step is
        ' reported with this routine and form.
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Transferencia entre Estoques"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            Call LimpaTxtTela()

            Cursor = Cursors.WaitCursor

            'Carregando Loja
            txtDataFim.Enabled = False
            ' Date editors stay disabled while the defaults are applied and are enabled again once
            ' the checkboxes are set.
            txtDataInicio.Enabled = False

            ' With the multi-store licence the store becomes the top grouping level and the store
            ' grid is filled. Otherwise the store panel is hidden and Filtrar filters on the
            ' configured store only.
            If Licenca_Multilojas Then
                chkLoja.Visible = True
                chkLoja.Checked = True

                Call CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False

                OutlookPanelLojas.Visible = False
            End If

            ' These defaults decide both the grid grouping and the optional columns Filtrar adds
            ' to the query. Setting them fires the CheckedChanged handler, which returns early
            ' while CarregandoTela is True.
            chkOrigem.Checked = True
            chkDestino.Checked = True
            chkData.Checked = True
            chkOperador.Checked = False
            chkTransferencia.Checked = True
            chkGrupo.Checked = False
            chkSubgrupo.Checked = False
            chkPrecoUn.Checked = True
            chkTotalizadorQtde.Checked = False
            chkTotalizadorValor.Checked = False

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Writes the current ArmazenaMarcado value into every store row, then flips it and the
            ' button text for the next click.
            Call MarcandoGradeLoja()

            ' The flag must be cleared first, because ConfiguraColuna returns immediately while
            ' CarregandoTela is True.
            CarregandoTela = False
            Call ConfiguraColuna()

            Cursor = Cursors.Default

            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            CarregandoTela = False
        End Try
    End Function
    ''' <summary>
    ''' The short date string is converted back to a date, so both editors start at today with no
    ''' time part. Conversion errors are ignored.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True once the query has loaded, even when it finds no rows. It returns False on an
    ''' invalid period, when no store is ticked, or when the load fails.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim SQL_Comando As String
        Dim DataInicio As String = ""
        Dim DataFim As String = ""
        Dim i As Integer

        UsarCLS.RotinaErro = "Filtrar"

        Filtrar = False
        Try

            ' An invalid period stops here, before any store, export or period field is touched.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If

            ' Both filters are reset so that stores from an earlier run do not pile up in the new
            ' condition.
            SelecaoLoja = ""
            SelecaoLojaC = ""

            Cursor = Cursors.WaitCursor

            ' Builds an open parenthesised OR list and the export tag together. For example,
            ' stores 1 and 3 ticked give "(T.Loja = 1 OR T.Loja = 3" and "LJ01-03"; the closing
            ' parenthesis is added after the loop.
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(T.Loja = " & UsarCLS.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                For i = 0 To GridView5.DataRowCount - 1
                    ' Ticked rows are found by the display text "Checked" in the Marcar column.
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(T.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR T.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If
                    End If
                Next i
            End If

            ' An empty filter can only come from the multi-store branch, because the single-store
            ' branch always sets it.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja!", 2, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' Closes the parenthesis opened by the first store, so the OR list stays one condition
            ' inside the WHERE clause.
            SelecaoLojaC = SelecaoLojaC & ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' The export tag is "DT", the start date text without slashes, "a", then the end date
            ' text without slashes.
            ArmazenaDataExporta = "DT" & Microsoft.VisualBasic.Replace(txtDataInicio.Text, "/", "") & "a" & Microsoft.VisualBasic.Replace(txtDataFim.Text, "/", "")

            ' The same condition without the table alias, for example "(Loja = 1 OR Loja = 3)".
            SelecaoLoja = Microsoft.VisualBasic.Replace(SelecaoLojaC, "T.", "")

            PbAguarde.Visible = True
            Cursor = Cursors.WaitCursor

            Application.DoEvents()

            ' The formatted values are joined straight into the SQL text, so each must already be
            ' a complete date literal for the query.
            DataInicio = Formata_Data_Dados_ST(txtDataInicio.Text)
            DataFim = Formata_Data_Dados_ST(txtDataFim.Text)

            ' Every optional column is added with a trailing comma so the fixed product columns
            ' can follow. The GROUP BY below must repeat the same optional columns under the same
            ' checkboxes, or SQL Server rejects the non-aggregated columns.
            SQL_Comando = "SELECT "
            If chkLoja.Checked Then
                SQL_Comando = SQL_Comando & "T.Loja, "
            End If
            If chkOrigem.Checked Then
                ' The stock code is cast to nvarchar so it can be joined to the name. A code with
                ' no register row is labelled 'ESTOQUE CENTRAL'.
                SQL_Comando = SQL_Comando & "CAST(T.[Código Estoque Origem] AS nvarchar) + ' - ' + ISNULL(EO.[Nome Estoque],'ESTOQUE CENTRAL') 'Estoque Origem', "
            End If
            If chkDestino.Checked Then
                SQL_Comando = SQL_Comando & "CAST(T.[Código Estoque Destino] AS nvarchar) + ' - ' + ISNULL(ED.[Nome Estoque],'ESTOQUE CENTRAL') 'Estoque Destino', "
            End If
            If chkData.Checked Then
                SQL_Comando = SQL_Comando & "T.Data, "
            End If
            If chkOperador.Checked Then
                SQL_Comando = SQL_Comando & "T.Operador, "
            End If
            If chkTransferencia.Checked Then
                SQL_Comando = SQL_Comando & "T.[Código Transferencia], "
            End If
            If chkGrupo.Checked Then
                SQL_Comando = SQL_Comando & "E.Grupo, "
            End If
            If chkSubgrupo.Checked Then
                SQL_Comando = SQL_Comando & "E.Subgrupo, "
            End If
            If chkPrecoUn.Checked Then
                SQL_Comando = SQL_Comando & "T.Preço, "
            End If

            ' Product code, name and unit are always selected and grouped. Quantity and value are
            ' summed, so two transfers of the same product that share every chosen key become one
            ' row with their totals added.
            SQL_Comando = SQL_Comando & "T.[Código Produto], E.[Nome Produto], E.[Unidade], "

            SQL_Comando = SQL_Comando & "SUM(T.Quantidade) 'Quantidade', "
            SQL_Comando = SQL_Comando & "SUM(T.Valor) 'Valor' "

            ' Left joins keep transfers whose product or stock code has no register row. Each join
            ' also matches Loja, so codes are looked up within their own store.
            SQL_Comando = SQL_Comando & "FROM [Transferencia Estoques] T LEFT OUTER JOIN Estoque E ON T.[Código Produto] = E.[Código Produto] AND T.Loja = E.Loja "
            SQL_Comando = SQL_Comando & "LEFT OUTER JOIN [Estoque Cadastro] EO ON T.[Código Estoque Origem] = EO.[Código Estoque] AND T.Loja = EO.Loja "
            SQL_Comando = SQL_Comando & "LEFT OUTER JOIN [Estoque Cadastro] ED ON T.[Código Estoque Destino] = ED.[Código Estoque] AND T.Loja = ED.Loja "

            ' Both date bounds are inclusive, and only rows with Transferência = 1 are counted.
            SQL_Comando = SQL_Comando & "WHERE T.Data >= " & DataInicio & " AND T.Data <= " & DataFim & " AND " & SelecaoLojaC & " AND T.Transferência = 1 "

            ' Origin and destination are grouped by code and name, because the selected label is
            ' built from both.
            SQL_Comando = SQL_Comando & "GROUP BY "
            If chkLoja.Checked Then
                SQL_Comando = SQL_Comando & "T.Loja, "
            End If
            If chkOrigem.Checked Then
                SQL_Comando = SQL_Comando & "T.[Código Estoque Origem], EO.[Nome Estoque], "
            End If
            If chkDestino.Checked Then
                SQL_Comando = SQL_Comando & "T.[Código Estoque Destino], ED.[Nome Estoque], "
            End If
            If chkData.Checked Then
                SQL_Comando = SQL_Comando & "T.Data, "
            End If
            If chkOperador.Checked Then
                SQL_Comando = SQL_Comando & "T.Operador, "
            End If
            If chkTransferencia.Checked Then
                SQL_Comando = SQL_Comando & "T.[Código Transferencia], "
            End If
            If chkGrupo.Checked Then
                SQL_Comando = SQL_Comando & "E.Grupo, "
            End If
            If chkSubgrupo.Checked Then
                SQL_Comando = SQL_Comando & "E.Subgrupo, "
            End If
            If chkPrecoUn.Checked Then
                SQL_Comando = SQL_Comando & "T.Preço, "
            End If

            ' The last group term carries no trailing comma, which ends the statement.
            SQL_Comando = SQL_Comando & "T.[Código Produto], E.[Nome Produto], E.[Unidade]"

            'GRAVA ARQUIVO COM OS COMANDOS
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", SQL_Comando)

            ' A failed load shows a message and returns False; Finally still hides the progress
            ' indicator.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, SQL_Comando, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            PbAguarde.Visible = False
            Cursor = Cursors.Default

            ' An empty result still returns True; the user is told and focus goes back to the
            ' start date.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            Else
                GridView2.BestFitColumns()
                Application.DoEvents()
            End If

            Filtrar = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            ' Closing goes through CloseFRM, which ignores any exception raised while closing.
            Call CloseFRM()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Escape closes the form. Handled is left False after Close.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub LimpaProdutos()
        Try
            ' Removes the grid's data source, leaving it empty.
            GridControl1.DataSource = Nothing
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call Filtrar()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the store list fully expanded whenever its grouping changes.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Printing errors are handled inside PrintRelatorio; this handler only ignores anything it
    ''' lets through.
    ''' </summary>
    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            Call PrintRelatorio()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Opens a landscape print preview of GridControl1 with a page header handler and a page-number
    ''' footer. TituloRelatorio and Figura are set as form-wide fields before the document is built.
    ''' Returns False when the grid is empty or on an error.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        Dim PageFooter As PageFooterArea
        Dim Painel As PrintableComponentLink = Nothing
        Dim HeaderFooter As PageHeaderFooter

        UsarCLS.RotinaErro = "ImprimeProdutos"

        PrintRelatorio = False
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.WaitCursor

            Painel = New PrintableComponentLink(New PrintingSystem())
            Painel.Component = GridControl1

            If Licenca_Multilojas = False Then
                TituloRelatorio = "Transferêcia entre Estoques"
            Else
                ' The store tag becomes part of the title; for example "LJ01-03" adds "
                ' Loja:01-03".
                TituloRelatorio = "Transferêcia entre Estoques" & Microsoft.VisualBasic.Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            AddHandler Painel.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            PageFooter = New PageFooterArea()
            ' [Page #] is the current page and [Pages #] the total page count.
            PageFooter.Content.Add("Página [Page #] of [Pages #]")
            PageFooter.LineAlignment = BrickAlignment.Near
            ' The footer is passed as the second argument and the header as Nothing; the header
            ' content is drawn by the CreatePageHeaderArea handler instead.
            HeaderFooter = New PageHeaderFooter(Nothing, PageFooter)

            Figura = PictureBox1.Image

            Painel.PageHeaderFooter = HeaderFooter

            Painel.Margins.Bottom = 70
            Painel.Margins.Top = 110

            Painel.Margins.Left = 10
            Painel.Margins.Right = 10

            Painel.Landscape = True
            ' The document must be built before the preview can show pages. The preview dialog is
            ' modal, so the disposal in Finally runs only after the user closes it.
            Painel.CreateDocument()
            Painel.ShowPreviewDialog()

            PrintRelatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            If Painel IsNot Nothing Then
                ' The printing system was created only for this link, so it is disposed together
                ' with the link.
                Painel.PrintingSystem.Dispose()
                Painel.Dispose()
            End If
            Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Detaches itself on the first paint, so focus moves to the start date only once.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCMV_Paint
            Call LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call MarcandoGradeLoja()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Sets every store row's Marcar cell to ArmazenaMarcado, then inverts the flag. The button
    ''' text names the next action: after ticking all rows it reads "Desmarca Todas" and the flag is
    ''' False, so the next click unticks them all.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Dim i As Integer

        Try
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", ArmazenaMarcado)
            Next i

            If ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' A right click toggles between collapsing and expanding all store groups. ArmazenaExpandeLoja
    ''' records the current state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If ArmazenaExpandeLoja = True Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Every grouping, price and total checkbox rebuilds the layout. The grid data is cleared
    ''' because the query columns depend on these checkboxes.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, chkOperador.CheckedChanged, chkData.CheckedChanged, chkPrecoUn.CheckedChanged, chkOrigem.CheckedChanged, chkDestino.CheckedChanged, chkTransferencia.CheckedChanged, chkTotalizadorQtde.CheckedChanged, chkTotalizadorValor.CheckedChanged, chkLoja.CheckedChanged
        Try
            Call ConfiguraColuna()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Each ticked level gets the next GroupIndex in a fixed order: store, origin, destination,
    ''' date, operator, transfer, group, subgroup. For example, with store off and origin and date
    ''' on, origin is level 0 and date is level 1.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Dim NivelAgrupado As Integer
        Dim Coluna As Integer
        Dim qtdeAgrupadoOrigem As Integer
        Dim i As Integer

        Try
            If CarregandoTela = True Then
                Exit Sub
            End If

            PbAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Grouping and group summaries are cleared before rebuilding, so levels and totals
            ' from the previous layout do not remain.
            GridControl1.DataSource = Nothing
            GridView2.ClearGrouping()
            GridView2.GroupSummary.Clear()

            qtdeAgrupadoOrigem = 0

            If chkOrigem.Visible = True Then
                For i = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        qtdeAgrupadoOrigem = qtdeAgrupadoOrigem + 1
                    End If
                Next i
            End If

            NivelAgrupado = 0
            Coluna = 0

            ' Each column is shown before it is grouped and hidden again afterwards. With
            ' ShowGroupedColumns off, a grouped column appears only in its group row.
            If chkLoja.Checked = True Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = NivelAgrupado
                ColLoja.Group()
                ColLoja.Visible = False
                NivelAgrupado = NivelAgrupado + 1
            Else
                ColLoja.Visible = False
            End If
            If chkOrigem.Checked = True Then
                ColOrigem.Visible = True
                ColOrigem.GroupIndex = NivelAgrupado
                ColOrigem.Group()
                ColOrigem.Visible = False
                NivelAgrupado = NivelAgrupado + 1
            Else
                ColOrigem.Visible = False
            End If
            If chkDestino.Checked = True Then
                ColDestino.Visible = True
                ColDestino.GroupIndex = NivelAgrupado
                ColDestino.Group()
                ColDestino.Visible = False
                NivelAgrupado = NivelAgrupado + 1
            Else
                ColDestino.Visible = False
            End If
            If chkData.Checked = True Then
                ColData.Visible = True
                ColData.GroupIndex = NivelAgrupado
                ColData.Group()
                ColData.Visible = False
                NivelAgrupado = NivelAgrupado + 1
            Else
                ColData.Visible = False
            End If
            If chkOperador.Checked = True Then
                ColOperador.Visible = True
                ColOperador.GroupIndex = NivelAgrupado
                ColOperador.Group()
                ColOperador.Visible = False
                NivelAgrupado = NivelAgrupado + 1
            Else
                ColOperador.Visible = False
            End If
            If chkTransferencia.Checked = True Then
                ColTransferencia.Visible = True
                ColTransferencia.GroupIndex = NivelAgrupado
                ColTransferencia.Group()
                ColTransferencia.Visible = False
                NivelAgrupado = NivelAgrupado + 1
            Else
                ColTransferencia.Visible = False
            End If
            If chkGrupo.Checked = True Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = NivelAgrupado
                ColGrupo.Group()
                ColGrupo.Visible = False
                NivelAgrupado = NivelAgrupado + 1
            Else
                ColGrupo.Visible = False
            End If
            If chkSubgrupo.Checked = True Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = NivelAgrupado
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                NivelAgrupado = NivelAgrupado + 1
            Else
                ColSubgrupo.Visible = False
            End If

            ' Fixed data-column order: code, product, quantity, unit, then the optional unit
            ' price, then value.
            ColCodigo.VisibleIndex = Coluna
            Coluna = Coluna + 1

            ColProduto.VisibleIndex = Coluna
            Coluna = Coluna + 1

            ColQtdeTransferida.VisibleIndex = Coluna
            Coluna = Coluna + 1

            ColUnidade.VisibleIndex = Coluna
            Coluna = Coluna + 1

            If chkPrecoUn.Checked = True Then
                ColPreço.Visible = True
                ColPreço.VisibleIndex = Coluna
                Coluna = Coluna + 1
            Else
                ColPreço.Visible = False
            End If

            ColValor.VisibleIndex = Coluna
            Coluna = Coluna + 1

            ' Optional group-row sums: quantity with three decimals and value with two. Because
            ' GroupSummary was cleared above, toggling a total never adds a duplicate.
            If chkTotalizadorQtde.Checked = True Then
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Quantidade", GridView2.Columns("Quantidade"), "{0:n3}")
            End If
            If chkTotalizadorValor.Checked = True Then
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor", GridView2.Columns("Valor"), "{0:n2}")
            End If

            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()

            GridView2.BestFitColumns()

            Application.DoEvents()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' The file name is built from the period and store tags of the last successful Filtrar, for
    ''' example "RLTTransferenciaEntreEstoques" + "DT…a…" + "LJ01-03" + ".xls". Export runs only
    ''' when the grid has rows.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView2.DataRowCount > 0 Then
                Call ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RLTTransferenciaEntreEstoques" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' HTML export uses the view GridView2 rather than the control, with the same name pattern and
    ''' the same empty-grid check.
    ''' </summary>
    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount > 0 Then
                Call ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTTransferenciaEntreEstoques" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Text export uses the same name pattern, passing an empty string and True as its final two
    ''' arguments.
    ''' </summary>
    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView2.DataRowCount > 0 Then
                Call ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTTransferenciaEntreEstoques" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
End Class
