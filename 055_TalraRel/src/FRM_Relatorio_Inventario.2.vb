' Builds an inventory report on a DevExpress form: the user picks a date range and, under a
' multi-store licence, the stores to include, then Filtrar assembles a SQL query over the
' Inventario table and loads the result into GridControl1. ConfiguraColuna rebuilds GridView2's
' grouping, column order and value totals from the check boxes. It runs at the end of loading and
' after every check box change, but returns at once while CarregandoTela is True. Filtrar also
' stores a store tag (ArmazenaLojaExporta) and a date tag (ArmazenaDataExporta), so the print
' title and the export file names reflect the last filter run. Printing and exporting only proceed
' when GridView2 has rows.
Partial Public Class FRM_Relatorio_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Closes the form when PageLoad reports failure. PageLoad shows and logs its own errors, so
    ''' only its False result matters here.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim Localtrabalho As Boolean
            Localtrabalho = PageLoad()
            If Localtrabalho = False Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every setup step finishes. An exception is shown and logged, the
    ''' result stays False, and the Load handler then closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Inventario"
            UsarCLS.ExeProgramaErro = "TalraRel"
            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor
            ' The date editors stay disabled during setup and are enabled again just before
            ' grouping is built.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' The store grid is filled only under the multi-store licence. Otherwise the store
            ' panel is hidden and Filtrar filters on UsarCLS.ConfigLoja alone.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If
            ' The defaults group by inventory and show the reason column. Setting a box can raise
            ' CheckedChanged, which calls ConfiguraColuna; that call returns immediately while
            ' CarregandoTela is True.
            chkOperador.Checked = False
            chkInventario.Checked = True
            chkGrupo.Checked = False
            chkSubgrupo.Checked = False
            chkEstoque.Checked = False
            chkMotivo.Checked = True
            chkTotalizadorValor.Checked = False

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' Sets every store row to the current ArmazenaMarcado value, then flips the flag and
            ' the button text, so the next button click does the opposite.
            MarcandoGradeLoja()
            ' CarregandoTela must be False before ConfiguraColuna runs, or ConfiguraColuna exits
            ' without building any grouping.
            CarregandoTela = False
            ConfiguraColuna()
            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Cleared on failure too, so later check box changes still regroup the grid.
            CarregandoTela = False
        End Try
    End Function
    ''' <summary>
    ''' Both editors start at today. The short date string is converted back to a date, so the time
    ''' part is midnight.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True once the query has run, even when it finds no rows. Returns False on an invalid
    ''' period, when no store is chosen, when the grid load fails, or on an exception.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        UsarCLS.RotinaErro = "Filtrar"
        Dim TxtComando As String

        Dim Cont1 As Integer
        Try
            ' With an invalid period, focus returns to the start date and the current grid
            ' contents are left untouched.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If
            SelecaoLoja = VazioTxt
            SelecaoLojaC = VazioTxt
            Me.Cursor = Cursors.WaitCursor
            ' Single store: the condition opens as "(I.Loja =" followed by the configured store,
            ' and the tag is "LJ" plus two digits, e.g. store 5 gives "LJ05".
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(I.Loja =" & UsarCLS.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                ' A store row counts as chosen when the Marcar cell's display text is "Checked".
                ' Example with stores 1 and 3 checked: the condition becomes "(I.Loja = 1 OR
                ' I.Loja = 3" and the tag becomes "LJ01-03".
                For Cont1 = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(Cont1, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(I.Loja = " & GridView5.GetRowCellDisplayText(Cont1, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(Cont1, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR I.Loja = " & GridView5.GetRowCellDisplayText(Cont1, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(Cont1, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If
            ' Only the multi-store path can leave this empty, because the single-store branch
            ' always sets it.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If
            ' The closing parenthesis is added after all store terms. This keeps the OR list
            ' together when it is joined to the date conditions with AND.
            SelecaoLojaC &= ")"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' The slashes are removed from both date texts, giving "DT", the start digits, "a",
            ' then the end digits. This tag becomes part of the export file names.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' The same store condition without the alias, e.g. "(Loja = 1 OR Loja = 3)".
            SelecaoLoja = Replace(SelecaoLojaC, "I.", "")
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            Dim TxtDataTocificadaFim As String
            Dim TxtDataTocificadaInicio As String
            ' Whatever Formata_Data_Dados_ST returns is concatenated as is into the WHERE clause,
            ' with both ends of the range inclusive.
            TxtDataTocificadaInicio = Formata_Data_Dados_ST(txtDataInicio.Text)
            TxtDataTocificadaFim = Formata_Data_Dados_ST(txtDataFim.Text)
            TxtComando &= "SELECT "
            TxtComando &= "    I.[Loja], "
            TxtComando &= "    I.[Código Inventario], "
            TxtComando &= "    I.[Operador], "
            TxtComando &= "    I.[Data], "
            TxtComando &= "    E.[Grupo], "
            TxtComando &= "    E.[Subgrupo], "
            TxtComando &= "    I.[Código Produto], "
            TxtComando &= "    E.[Nome Produto], "
            TxtComando &= "    I.[Inventário], "
            TxtComando &= "    I.[Estoque], "
            TxtComando &= "    I.[Diferença], "
            ' Uses the inventory row's unit, falling back to the product's unit in Estoque when
            ' that unit is NULL.
            TxtComando &= "    ISNULL(I.[Unidade], E.[Unidade]) 'Unidade', "
            TxtComando &= "    I.[Valor], "
            TxtComando &= "    I.[Motivo], "
            ' Labels the stock location as code plus name. 'ESTOQUE CENTRAL' is used when no
            ' Estoque Cadastro row matches.
            TxtComando &= "    CAST(I.[Código Estoque] AS nvarchar) + ' - ' + ISNULL(EC.[Nome Estoque], 'ESTOQUE CENTRAL') 'Código Estoque' "
            TxtComando &= "FROM "
            ' Both joins also match on store, so a product or stock code is looked up in the
            ' inventory row's own store. LEFT joins keep inventory rows that have no match, with
            ' the joined columns NULL.
            TxtComando &= "    [Inventario] I LEFT OUTER JOIN Estoque E ON I.[Código Produto] = E.[Código Produto] AND I.Loja = E.Loja LEFT OUTER JOIN [Estoque Cadastro] EC ON I.[Código Estoque] = EC.[Código Estoque] AND I.Loja = EC.Loja "
            TxtComando &= "WHERE "
            TxtComando &= "    I.Data >= " & TxtDataTocificadaInicio & " AND I.Data <= " & TxtDataTocificadaFim & " AND " & SelecaoLojaC & Space(1)

            ' Rows are ordered by product code inside whatever grouping ConfiguraColuna has set.
            TxtComando &= "ORDER BY "
            TxtComando &= "    I.[Código Produto]"

            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", TxtComando)

            ' On a failed load the function returns False. The Finally block still hides PbAguarde
            ' and restores the cursor.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, TxtComando, UsarCLS.TemWEB) = False Then
                MsgBox("Erro ao carregar grade !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False
            Application.DoEvents()


            GridView2.BestFitColumns()
            ' An empty result only shows a message; the function still returns True.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                txtDataInicio.Focus()
            End If
            Filtrar = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Escape closes the form from any focused control that lets the key reach the form.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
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
    Private Sub LimpaProdutos()
        Try
            GridControl1.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the store grid fully expanded after it is regrouped.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds a landscape printable link over GridControl1 with a page footer and a header-area
    ''' handler, shows it in a modal preview, then disposes of the link and its printing system.
    ''' Returns False when the grid is empty or an error occurs.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        UsarCLS.RotinaErro = "ImprimeProdutos"
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor
            Dim link1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            link1.Component = GridControl1
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Inventário"
            Else
                ' The store tag becomes part of the title, e.g. "LJ01-03" gives "Inventário
                ' Loja:01-03".
                TituloRelatorio = "Inventário" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            ' TituloRelatorio and Figura are both assigned before CreateDocument, which is when
            ' the document pages are generated.
            AddHandler link1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            ' custom print footer template
            Dim footerTemplate As New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] is the page number and [Pages #] the page count, filled in when the document is built.
            footerTemplate.Content.Add("Página [Page #] of [Pages #]")
            footerTemplate.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' specify Page Header and Footer 
            Dim pageTemplate As DevExpress.XtraPrinting.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerTemplate)


            Figura = PictureBox1.Image
            link1.PageHeaderFooter = pageTemplate
            link1.Margins.Bottom = 70
            link1.Margins.Top = 110
            link1.Margins.Left = 10
            link1.Margins.Right = 10

            link1.Landscape = True
            ' Generate the report.
            link1.CreateDocument()
            ' Show the report's preview.
            link1.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so disposal happens only after the preview window
            ' closes.
            link1.PrintingSystem.Dispose()
            link1.Dispose()
            PrintRelatorioFRM = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' This runs on the first paint only and sends focus to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCMV_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Applies ArmazenaMarcado to every store row, then inverts the flag. Two calls in a row
    ''' therefore mark all rows and then unmark all rows.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Dim Cont1 As Integer
        Try
            For Cont1 = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Cont1, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado = True Then

                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding all store groups. ArmazenaExpandeLoja
    ''' records which of the two was done last.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja = True Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True

                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' All seven option check boxes share this handler, so any change rebuilds the whole layout.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTotalizadorValor.CheckedChanged, chkSubgrupo.CheckedChanged, chkOperador.CheckedChanged, chkMotivo.CheckedChanged, chkInventario.CheckedChanged, chkGrupo.CheckedChanged, chkEstoque.CheckedChanged
        Try
            ConfiguraColuna()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clears all grouping and group totals, then adds group levels in a fixed order, taking each
    ''' GroupIndex from cont2. Example: under the multi-store licence with Operador and Grupo
    ''' checked, Loja is level 0, Data 1, Operador 2 and Grupo 3.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Try
            Dim Conta As Integer
            Dim cont2 As Integer
            Dim Cont1 As Integer

            Dim NumeroColuna As Integer
            If CarregandoTela = True Then
                Exit Sub
            End If
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            GridView2.ClearGrouping()
            GridView2.GroupSummary.Clear()

            NumeroColuna = 0
            If Licenca_Multilojas = True Then
                For Cont1 = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(Cont1, "Marcar") = "Checked" Then
                        NumeroColuna += 1
                    End If
                Next
            End If

            cont2 = 0
            Conta = 0
            If Licenca_Multilojas = True Then
                ' Each grouped column is made visible, given its GroupIndex and grouped, then
                ' marked not visible. It then appears only as a group header.
                ColLoja.Visible = True
                ColLoja.GroupIndex = cont2
                ColLoja.Group()
                ColLoja.Visible = False
                cont2 += 1
            Else
                ColLoja.Visible = False
            End If

            ' Date is always a grouping level, right after the store level when there is one.
            ColData.Visible = True
            ColData.GroupIndex = cont2
            ColData.Group()
            ColData.Visible = False
            cont2 += 1

            If chkOperador.Checked = True Then
                ColOperador.Visible = True
                ColOperador.GroupIndex = cont2
                ColOperador.Group()
                ColOperador.Visible = False
                cont2 += 1
            Else
                ColOperador.Visible = False
            End If

            If chkInventario.Checked = True Then
                ColInventario.Visible = True
                ColInventario.GroupIndex = cont2
                ColInventario.Group()
                ColInventario.Visible = False
                cont2 += 1
            Else
                ColInventario.Visible = False
            End If

            If chkEstoque.Checked = True Then
                ColEstoque.Visible = True
                ColEstoque.GroupIndex = cont2
                ColEstoque.Group()
                ColEstoque.Visible = False
                cont2 += 1
            Else
                ColEstoque.Visible = False
            End If

            If chkGrupo.Checked = True Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = cont2
                ColGrupo.Group()
                ColGrupo.Visible = False
                cont2 += 1
            Else
                ColGrupo.Visible = False
            End If

            If chkSubgrupo.Checked = True Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = cont2
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                cont2 += 1
            Else
                ColSubgrupo.Visible = False
            End If

            ' define column order in the grouped view
            ColCodigo.VisibleIndex = Conta
            ' Code, product, counted quantity, current stock, difference, unit and value take the
            ' fixed positions 0 to 6.
            Conta += 1
            ColProduto.VisibleIndex = Conta
            Conta += 1

            ColQtdeContada.VisibleIndex = Conta
            Conta += 1
            ColQtdeAtual.VisibleIndex = Conta
            Conta += 1

            ColDiferenca.VisibleIndex = Conta
            Conta += 1
            ColUnidade.VisibleIndex = Conta
            Conta += 1

            ColValor.VisibleIndex = Conta
            Conta += 1

            ' When checked, the reason column takes position 7, after value.
            If chkMotivo.Checked = True Then
                ColMotivo.Visible = True
                ColMotivo.VisibleIndex = Conta
            Else
                ColMotivo.Visible = False
            End If

            ' Adds a per-group sum of Valor formatted with two decimals. Since group totals were
            ' cleared above, unchecking the box removes it.
            If chkTotalizadorValor.Checked = True Then
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor", GridView2.Columns("Valor"), "{0:n2}")
            End If

            ' Grouped columns are kept out of the data rows, so each grouping field shows only in
            ' its group header.
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            GridView2.BestFitColumns()


            Application.DoEvents()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The file name combines the last filter's tags, e.g. "RLTInventario" plus the date tag plus
    ''' "LJ01-03" plus ".xls". It is offered in the report folder with an Excel filter.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click

        Try

            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTInventario" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same naming as the Excel export, but exports from GridView2 as HTML.
    ''' </summary>
    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTInventario" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same naming as the other exports, written as text from GridView2 with the extra arguments
    ''' passed as shown.
    ''' </summary>
    Private Sub PbMenuExportaTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTInventario" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
