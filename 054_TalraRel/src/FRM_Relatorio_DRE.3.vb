' Form code behind a DRE report with month columns, covering closing, grid grouping, row marking,
' column layout, printing and export. The Escape key and the Fim button both close the form
' through FrmClose. Printing and the three exports refuse to run when GridView2 has no data rows.
' Before the print document is created, FrmCabeçalho stores the title and PictureBox1's image on
' FuncoesDados, whose handler draws the page header. Export file names are built from ExportaData
' and ExportaLoja. ZeradoEsconde shows only the month columns that have data and renumbers them
' from index 1.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Drawing
Imports DevExpress.XtraPrintingLinks
Imports System.ServiceModel
Imports IntegracaoSocioTorcedor
Imports IntegracaoSocioTorcedor.BaseIntegracao
Imports System.Net.NetworkInformation
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository
Imports ClassesMisterChefNet.Configuracoes
Imports System.Drawing.Text

Partial Public Class FRM_Relatorio_DRE
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VariaveisScopo"

#End Region

#Region "Rotinas"

#Region "Rotinas Form"

   ''' <summary>
   ''' Only Escape is acted on. It closes the form, and every other key passes through unchanged.
   ''' </summary>
   Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
      Try
         If e.KeyCode = Keys.Escape Then
            FrmClose()
            e.Handled = False
         End If
      Catch ex As Exception
      End Try
   End Sub

   ''' <summary>
   ''' The Escape key and the Fim menu button both use this, so an exception raised while closing is
   ''' swallowed in one place.
   ''' </summary>
   Private Sub FrmClose()
      Try
         Me.Close()
      Catch ex As Exception
      End Try
   End Sub

   ''' <summary>
   ''' Expands every group again after the view is regrouped, so no data rows are left hidden under
   ''' a collapsed group.
   ''' </summary>
   Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
      Try
         GridView2.ExpandAllGroups()
      Catch ex As Exception
      End Try
   End Sub

   ''' <summary>
   ''' Same behaviour as for GridView2, wired to GridView5's EndGrouping event.
   ''' </summary>
   Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
      Try
         GridView5.ExpandAllGroups()
      Catch

      End Try
   End Sub

   ''' <summary>
   ''' Returns False after warning when GridView2 is empty, and True once the preview dialog closes.
   ''' On an exception it shows the message and falls through to the default False. The Finally
   ''' block restores the cursor on every path, including the early return.
   ''' </summary>
   Private Function ImprimeRelatorio() As Boolean
      Try
         If GridView2.DataRowCount = 0 Then
            MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
            Return False
         End If

         Me.Cursor = Cursors.WaitCursor

         ' The title goes onto FuncoesDados before CreateDocument, because the header handler runs
         ' while the document is being built.
         FrmCabeçalho(NomeRelatorio)

         ' The link gets its own PrintingSystem, and both are disposed after the preview.
         Dim Link As New PrintableComponentLink(New PrintingSystem)
         Link.Component = gcRelatorio
         AddHandler Link.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

         Dim pageFooterArea As PageFooterArea = New PageFooterArea
         ' [Page #] and [Pages #] are placeholders that the DevExpress printing system replaces
         ' with the current page and the total page count.
         pageFooterArea.Content.Add("Página [Page #] of [Pages #]")
         pageFooterArea.LineAlignment = BrickAlignment.Near

         ' Nothing is passed for the header, so this object supplies only the footer. The header
         ' comes from the CreateMarginalHeaderArea handler.
         Dim hf As PageHeaderFooter = New PageHeaderFooter(Nothing, pageFooterArea)

         ' Set before CreateDocument for the same reason as the title.
         FuncoesDados.Figura = PictureBox1.Image
         Link.PageHeaderFooter = hf

         Link.Margins.Bottom = 5
         Link.Margins.Top = 5
         Link.Margins.Right = 5
         Link.Margins.Left = 5

         Link.Landscape = True
         Link.CreateDocument()

         ' The preview dialog is modal, so disposal below happens only after the user closes it.
         Link.ShowPreviewDialog()
         ' The PrintingSystem reference is taken before the link is disposed, so it can still be
         ' disposed afterwards.
         Dim ps As PrintingSystem = Link.PrintingSystem
         Link.Dispose()
         ps.Dispose()
         Return True
      Catch ex As Exception
         MsgBox(ex.Message)
      Finally
         Me.Cursor = Cursors.Default
      End Try
   End Function

   ''' <summary>
   ''' Both branches run the text through crtTextoFixo with 86 and 3. With the multistore licence, "
   ''' - " and ExportaLoja are appended, with "Loja" replaced. For example, "DRE" with ExportaLoja
   ''' "Loja2" becomes "DRE -  Loja:2", with two spaces, because the replacement starts with a
   ''' space.
   ''' </summary>
   Private Sub FrmCabeçalho(ByVal Relatorio As String)
      Try

         If FuncoesDados.Licenca_Multilojas = False Then
            FuncoesDados.TituloRelatorio = Util.Conversoes.Converters.crtTextoFixo(Relatorio, 86, 3)
         Else
            FuncoesDados.TituloRelatorio = Util.Conversoes.Converters.crtTextoFixo(Relatorio & " - " & Replace(ExportaLoja, "Loja", " Loja:"), 86, 3)
         End If

      Catch ex As Exception
         MsgBox(ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' Set once by the first Paint, and nothing shown here resets it.
   ''' </summary>
   Private FocoInicialDado As Boolean = False

   Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
      Try
         ' Focus goes to the year only on the first paint, when the form opens.
         If FocoInicialDado Then Exit Sub
         FocoInicialDado = True
         FuncoesDados.LimpaeFoco(Me.cbAno, False)
      Catch ex As Exception

      End Try
   End Sub

   Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
      Try
         ' Apenas se for clique com o direito
         If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' ExpandeLoja records the last action, so successive right clicks alternate between
            ' collapsing and expanding all of GridView5's groups.
            If ExpandeLoja = True Then
               GridView5.CollapseAllGroups()
               ExpandeLoja = False
            Else
               GridView5.ExpandAllGroups()
               ExpandeLoja = True
            End If
         End If

      Catch ex As Exception

      End Try
   End Sub

   Private Sub CheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
      Try
         ' Mirrors the check box state onto every row's Marcar cell.
         If CheckEdit1.Checked = True Then
            CampoClique(True)
         Else
            CampoClique(False)
         End If
      Catch ex As Exception

      End Try
   End Sub

   ''' <summary>
   ''' Walks data-row handles 0 to DataRowCount-1, so group rows are not touched. An empty view
   ''' makes the loop run zero times.
   ''' </summary>
   Private Sub CampoClique(ByVal Value As Boolean)
      Try
         Dim row As Integer

         For row = 0 To GridView5.DataRowCount - 1
            GridView5.SetRowCellValue(row, "Marcar", Value)
         Next row
      Catch ex As Exception

      End Try

   End Sub

   ''' <summary>
   ''' For each month code "01" to "12", ComData decides visibility. Visible months get consecutive
   ''' VisibleIndex values starting at 1, and hidden months use up no index. For example, if only
   ''' March and June have data, March gets 1 and June gets 2.
   ''' </summary>
   Private Function ZeradoEsconde() As Boolean
      Try
         Dim x As Integer = 0
         ' Starts at 1, so position 0 stays with a column this routine does not manage.
         Dim Coluna As Integer = 1

         ' Each block below repeats this pattern. Only a visible column advances Coluna, which
         ' keeps the shown months contiguous.
         If ComData("01") = False Then
            ColunaJaneiro.Visible() = False
         Else
            ColunaJaneiro.Visible() = True
            ColunaJaneiro.VisibleIndex() = Coluna
            Coluna += 1
         End If

         If ComData("02") = False Then
            ColunaFevereiro.Visible() = False
         Else
            ColunaFevereiro.Visible() = True
            ColunaFevereiro.VisibleIndex() = Coluna
            Coluna += 1
         End If

         If ComData("03") = False Then
            ColunaMarco.Visible() = False
         Else
            ColunaMarco.Visible() = True
            ColunaMarco.VisibleIndex() = Coluna
            Coluna += 1
         End If

         If ComData("04") = False Then
            ColunaAbril.Visible() = False
         Else
            ColunaAbril.Visible() = True
            ColunaAbril.VisibleIndex() = Coluna
            Coluna += 1
         End If

         If ComData("05") = False Then
            ColunaMaio.Visible() = False
         Else
            ColunaMaio.Visible() = True
            ColunaMaio.VisibleIndex() = Coluna
            Coluna += 1
         End If

         If ComData("06") = False Then
            ColunaJunho.Visible() = False
         Else
            ColunaJunho.Visible() = True
            ColunaJunho.VisibleIndex() = Coluna
            Coluna += 1
         End If

         If ComData("07") = False Then
            ColunaJulho.Visible() = False
         Else
            ColunaJulho.Visible() = True
            ColunaJulho.VisibleIndex() = Coluna
            Coluna += 1
         End If

         If ComData("08") = False Then
            ColunaAgosto.Visible() = False
         Else
            ColunaAgosto.Visible() = True
            ColunaAgosto.VisibleIndex() = Coluna
            Coluna += 1
         End If

         If ComData("09") = False Then
            ColunaSetembro.Visible() = False
         Else
            ColunaSetembro.Visible() = True
            ColunaSetembro.VisibleIndex() = Coluna
            Coluna += 1
         End If

         If ComData("10") = False Then
            ColunaOutubro.Visible() = False
         Else
            ColunaOutubro.Visible() = True
            ColunaOutubro.VisibleIndex() = Coluna
            Coluna += 1
         End If

         If ComData("11") = False Then
            ColunaNovembro.Visible() = False
         Else
            ColunaNovembro.Visible() = True
            ColunaNovembro.VisibleIndex() = Coluna
            Coluna += 1
         End If

         If ComData("12") = False Then
            ColunaDezembro.Visible() = False
         Else
            ColunaDezembro.Visible() = True
            ColunaDezembro.VisibleIndex() = Coluna
            Coluna += 1
         End If

      Catch ex As Exception
         MsgBox(ex.Message)
      End Try

   End Function

   ''' <summary>
   ''' Enter in the year or either month box moves focus forward by sending Tab. Marking the key
   ''' handled stops the Enter character itself from reaching the editor.
   ''' </summary>
   Private Sub cbMesA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbMesB.KeyPress, cbMesA.KeyPress, cbAno.KeyPress
      Try
         If e.KeyChar = ChrW(13) Then
            SendKeys.Send("{Tab}")
            e.Handled = True
         End If
      Catch ex As Exception

      End Try
   End Sub

   Private Sub GridView2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView2.MouseDown
      Try
         ' Apenas se for clique com o direito
         If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' Works like the GridView5 toggle, but keeps its own flag, so each grid alternates
            ' independently.
            If ExpandeRelatorio = True Then
               GridView2.CollapseAllGroups()
               ExpandeRelatorio = False
            Else
               GridView2.ExpandAllGroups()
               ExpandeRelatorio = True
            End If
         End If

      Catch ex As Exception

      End Try
   End Sub

#End Region

#End Region

#Region "Eventos Menus"

   Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
      Try
         FrmClose()
      Catch ex As Exception
      End Try
   End Sub

   ''' <summary>
   ''' The Boolean result is ignored, because ImprimeRelatorio already reports empty data and errors
   ''' itself.
   ''' </summary>
   Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick

      Try
         ImprimeRelatorio()
      Catch ex As Exception
      End Try

   End Sub

   Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
      Try

         ' Checks GridView2 even though the Excel export below passes gcRelatorio.
         If GridView2.DataRowCount = 0 Then
            MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
            Return
         End If

         Dim ResultadoDialogo As Integer
         Dim DirAtual As String = "C:\Ms\MisterChefNet\Relatorios\"

         ' The name concatenates the prefix, ExportaData and ExportaLoja directly. For example,
         ' values "A" and "B" give "Relatorio_DRE_AB.xls".
         Dim NomedoArquivo As String = "Relatorio_DRE_" & ExportaData & ExportaLoja & ".xls"

         ' The Excel export receives the grid control itself, while the HTML and TXT exports
         ' receive the GridView2 view. The last argument is a filter in the standard file-dialog
         ' format.
         ResultadoDialogo = FuncoesDados.ExportaRelatoriosExcel(gcRelatorio, DirAtual, NomedoArquivo, "Arquivos Excel (*.xls)|*.xls")

      Catch ex As Exception

      End Try
   End Sub

   Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick

      Try
         If GridView2.DataRowCount = 0 Then
            MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
            Return
         End If

         Dim ResultadoDialogo As Integer
         Dim DirAtual As String = "C:\Ms\MisterChefNet\Relatorios\"

         ' Same naming rule as the Excel export, with an .html extension.
         Dim NomedoArquivo As String = "Relatorio_DRE_" & ExportaData & ExportaLoja & ".html"

         ResultadoDialogo = FuncoesDados.ExportaRelatoriosHTML(GridView2, DirAtual, NomedoArquivo, "Arquivos Texto (*.html)|*.html")

      Catch ex As Exception

      End Try
   End Sub

   Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick

      Try
         If GridView2.DataRowCount = 0 Then
            MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
            Return
         End If

         Dim ResultadoDialogo As Integer
         Dim DirAtual As String = "C:\Ms\MisterChefNet\Relatorios\"

         Dim NomedoArquivo As String = "Relatorio_DRE_" & ExportaData & ExportaLoja & ".txt"

         ' Unlike the other exports, this call passes two extra arguments, an empty string and
         ' True.
         ResultadoDialogo = FuncoesDados.ExportaRelatoriosTXT(GridView2, DirAtual, NomedoArquivo, "Arquivos Texto (*.txt)|*.txt", "", True)

      Catch ex As Exception

      End Try
   End Sub

#End Region

End Class
