' Prints and exports the two result grids of the customer-consumption report, one per row count
' checked. PrintRelatorioFRM1 checks GridView2 and previews GridControl1 under a fixed product
' title. PrintRelatorioFRM2 checks GridView1 and previews GridControl2 under a title built from
' the value filter and the store. The menu handlers export the same pairs to Excel, HTML or text
' files named from ArmazenaDataExporta and ArmazenaLojaExporta. Both print routines assign the
' shared form members TituloRelatorio and Figura before CreateDocument, the step during which the
' link raises CreatePageHeaderArea.
Imports TalraRel.FuncoesDados
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository

Partial Public Class FRM_RelatorioConsumoClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "
#End Region

    Private Function PrintRelatorioFRM1() As Boolean

        Dim _Graf_Left As DevExpress.XtraPrinting.BrickGraphics
        Dim _hftr As PageHeaderFooter
        Dim _area As PageFooterArea
        Dim _Result As Boolean = False
        Dim _Sql As String
        ' The routine name is stored on UsarCLS before the Try, so it is already set if any later
        ' step throws.
        UsarCLS.RotinaErro = "PrintRelatorioFRM1"


        Try
            ' With no rows the function exits at once and returns False. The Finally block still
            ' runs, so the cursor is restored.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            Cursor = Cursors.WaitCursor

            Dim tool As New PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            tool.Component = GridControl1

            TituloRelatorio = "Produtos Consumido pelo Cliente"
            ' The header comes from this handler, not from _hftr, whose header part is Nothing.
            ' TituloRelatorio must be assigned before CreateDocument is called.
            AddHandler tool.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            ' Add a page footer area, and assign text to it.
            _area = New PageFooterArea
            ' [Page #] and [Pages #] are filled in per page with the page number and the total page count.
            _area.Content.Add("Página [Page #] of [Pages #]")

            _area.LineAlignment = BrickAlignment.Near
            ' Only the footer area is supplied. The Near alignment on the line above places its
            ' text at the start of the line.
            _hftr = New PageHeaderFooter(Nothing, _area)
            Figura = PictureBox1.Image

            tool.PageHeaderFooter = _hftr

            tool.Margins.Bottom = 70
            tool.Margins.Top = 110
            ' Create the report's document and invoke its Preview window.
            tool.CreateDocument()
            ' ShowPreviewDialog is modal, so disposal follows only after the user closes the
            ' preview.
            tool.ShowPreviewDialog()
            tool.PrintingSystem.Dispose()
            tool.Dispose()

            ' True is reached only when the document was built and previewed without an exception.
            ' Errors are shown and logged through UsarCLS, and False is returned.
            _Result = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
        Return _Result

    End Function

    Private Sub PbMenuImprimeValor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeValor.Click

        Try

            ' The Boolean result is discarded, and any exception here is caught and ignored.
            PrintRelatorioFRM2()

        Catch ex As Exception
        End Try

    End Sub

    Private Function PrintRelatorioFRM2() As Boolean

        Dim _Graf_Left As DevExpress.XtraPrinting.BrickGraphics
        Dim _hftr As PageHeaderFooter
        Dim _area As PageFooterArea
        Dim _Result As Boolean = False
        Dim _Sql As String
        UsarCLS.RotinaErro = "PrintRelatorioFRM2"


        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            Cursor = Cursors.WaitCursor

            Dim tool As New PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            tool.Component = GridControl2

            ' There are four titles: with or without a value filter, each with or without a store
            ' suffix. For example, with Licenca_Multilojas True, txtValorConsumo "100" and
            ' ArmazenaLojaExporta "LJ05", the title is the filter text plus FormataPreco("100")
            ' plus " Loja:05".
            If Licenca_Multilojas = False Then
                If txtValorConsumo.Text <> "" Then
                    TituloRelatorio = "Consumo de Clientes Maior Que: " & FormataPreco(txtValorConsumo.Text)
                Else
                    TituloRelatorio = "Consumo de Clientes"
                End If
            Else
                If txtValorConsumo.Text <> "" Then
                    TituloRelatorio = "Consumo de Clientes Maior Que: " & FormataPreco(txtValorConsumo.Text) & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
                Else
                    TituloRelatorio = "Consumo de Clientes" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
                End If
            End If

            AddHandler tool.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            ' Add a page footer area, and assign text to it.
            _area = New PageFooterArea
            _area.Content.Add("Página [Page #] of [Pages #]")


            _area.LineAlignment = BrickAlignment.Near
            _hftr = New PageHeaderFooter(Nothing, _area)
            Figura = PictureBox1.Image

            tool.PageHeaderFooter = _hftr

            tool.Margins.Bottom = 70
            ' The top margin is 100 here, compared with 110 in PrintRelatorioFRM1. The bottom
            ' margin is the same, 70.
            tool.Margins.Top = 100
            ' Create the report's document and invoke its Preview window.
            tool.CreateDocument()
            tool.ShowPreviewDialog()
            tool.PrintingSystem.Dispose()
            tool.Dispose()

            _Result = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try

        Return _Result

    End Function

    Private Sub PbMenuExportaExcelValor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcelValor.Click

        Try
            If GridView1.DataRowCount > 0 Then

                ' The Excel export receives the GridControl, while the HTML and text exports
                ' receive the GridView. With ArmazenaLojaExporta "LJ05", the suggested name is
                ' "RLTConsumoCliente", then ArmazenaDataExporta, then "LJ05.xls".
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\SelleRioNet\Relatorios\", "RLTConsumoCliente" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else

                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportaHTMLValor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTMLValor.Click

        Try
            If GridView1.DataRowCount > 0 Then

                ' The same base name and folder as the Excel export, with an .html extension and
                ' filter.
                ExportaRelatoriosHTML(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RLTConsumoCliente" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos html (*.html)|*.html")

            Else

                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportaTXTValor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXTValor.Click

        Try
            If GridView1.DataRowCount > 0 Then

                ' The same call shape is used for the product grid below: the view, the folder,
                ' the file name, the dialog filter, an empty string and True.
                ExportaRelatoriosTXT(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RLTConsumoCliente" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            Else

                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportaExcelProduto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcelProduto.Click

        Try
            ' The product exports check and export the GridView2/GridControl1 pair, which
            ' PrintRelatorioFRM1 also prints.
            If GridView2.DataRowCount > 0 Then

                ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RLTProdutoConsumidoCliente" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else

                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportaHTMLProduto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTMLProduto.Click

        Try
            If GridView2.DataRowCount > 0 Then

                ' The file name uses the "RLTProdutoConsumidoCliente" prefix, so product files
                ' stay apart from the value files of the same date and store.
                ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTProdutoConsumidoCliente" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else

                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportaTXTProduto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXTProduto.Click

        Try
            If GridView2.DataRowCount > 0 Then

                ' As in every export handler here, any exception is caught and ignored, so a
                ' failed export gives no message.
                ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTProdutoConsumidoCliente" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else

                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try


    End Sub


End Class
