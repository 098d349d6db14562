Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing

Partial Public Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the preview was built and shown; an empty grid or any exception
    ''' leaves it False.
    ''' </summary>
    Private Function ImprimeRelatorio() As Boolean
        Dim graficos As BrickGraphics
        Dim Resposta As Boolean = False
        Try
            ' An empty list stops here, before any print objects are created, so nothing reaches
            ' the preview.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.WaitCursor

            'Monta o título do relatório
            FrmCabeçalho("Visualiza Cupons")

            'Inicio da impressão
            Dim printLink As New PrintableComponentLink(New PrintingSystem)
            'Associação do componente a ser impresso
            printLink.Component = GridControl2
            'Definição do evento para a criação do cabeçalho
            AddHandler printLink.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            'Definimos o rodapé
            Dim footerArea As New PageFooterArea()
            ' XtraPrinting fills [Page #] with the current page number and [Pages #] with the total page
            ' count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = BrickAlignment.Near
            Dim footer As New PageHeaderFooter(Nothing, footerArea)

            'Capturamos a figura da PictureBox do Form, para usar no relatório
            Figura = CType(PictureBox1.Image, Bitmap)

            'Definição do Cabeçalho do Relatório
            printLink.PageHeaderFooter = footer
            printLink.Margins.Left = 27
            printLink.Margins.Right = 27
            printLink.Margins.Bottom = 70

            printLink.Margins.Top = 110
            printLink.Landscape = True

            'Cria o Documento
            printLink.CreateDocument()

            'Exibir o preview do documento
            printLink.ShowPreviewDialog()
            printLink.PrintingSystem.Dispose()
            printLink.Dispose()

            Resposta = True

        Catch ex As Exception
            ' Resposta stays False here, so the caller learns the preview failed.
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit path, including the early exit for an empty list, so the cursor
            ' always returns to default.
            Cursor = Cursors.Default
        End Try

        Return Resposta
    End Function

    Private Sub FrmCabeçalho(ByVal Relatorio As String)
        Try
            If Licenca_Multilojas Then
                ' With the multi-store licence the store name is appended, e.g. "Visualiza Cupons
                ' - Loja: " plus ConfigLoja, before crtTextoFixo is applied with 86 and 3.
                TituloRelatorio = UsarCLS.crtTextoFixo(Relatorio & " - " & "Loja: " & UsarCLS.ConfigLoja, 86, 3)
            Else
                TituloRelatorio = UsarCLS.crtTextoFixo(Relatorio, 86, 3)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            ' Same empty-list check as printing, but the warning goes through MontaMsgBox.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            'Caminho,  Nome do arquivo e extensão
            ExportaRelatoriosExcel(GridControl2, "C:\Ms\SelleRioNet\Relatorios\", "VisualizaCupons.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The text export receives the grid view rather than the grid control.
    ''' </summary>
    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            'Caminho,  Nome do arquivo e extensão
            ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "VisualizaCupons.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch

        End Try
    End Sub
    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            'Caminho,  Nome do arquivo e extensão
            ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "VisualizaCupons.html", "Arquivos Texto (*.html)|*.html")
        Catch

        End Try
    End Sub

End Class
