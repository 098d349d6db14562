' Runs the toolbar and keyboard actions of a grid-based DRE report form: closing, print preview,
' export to Excel, HTML or text, grouping expand and collapse, row marking, and hiding month
' columns. Each export and the print preview first check that GridView2 has data rows, and show
' the same warning when it is empty. ImprimeRelatorio calls FrmCabeçalho to set TituloRelatorio
' before it builds the printable document. Most handlers swallow exceptions silently, so a failure
' inside them leaves the form unchanged with no message.
Imports DevExpress.XtraPrinting


Partial Public Class FRM_Relatorio_DRE
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Botões de Manipulação do Form "

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On Escape the form closes through FrmClose, and the key event is then left marked as not
    ''' handled.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmClose()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After the user changes grouping, every group in GridView5 is opened again. ExpandeLoja is
    ''' not updated here, so the next right-click toggle goes by its last stored value.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            Me.GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            ImprimeRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the preview dialog has closed normally. It returns False on an empty
    ''' grid or on any exception, and the wait cursor is reset in Finally on every path.
    ''' </summary>
    Private Function ImprimeRelatorio() As Boolean
        ImprimeRelatorio = False
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.WaitCursor

            ' The title is prepared before the link is created, so the header handler attached
            ' below can use it when CreateDocument builds the pages.
            FrmCabeçalho(NomeRelatorio)

            Dim phfTitle2 As PageHeaderFooter
            Dim pfaFooter As PageFooterArea
            Dim link1 As New PrintableComponentLink(New PrintingSystem)

            link1.Component = gcRelatorio

            ' The page header is drawn by this event handler rather than by a header area, which
            ' is why the PageHeaderFooter below receives Nothing for its header.
            AddHandler link1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            pfaFooter = New PageFooterArea
            ' DevExpress replaces [Page #] and [Pages #] with the current page number and the
            ' total page count when the document is created.
            pfaFooter.Content.Add("Página [Page #] of [Pages #]")
            pfaFooter.LineAlignment = BrickAlignment.Far
            phfTitle2 = New PageHeaderFooter(Nothing, pfaFooter)

            ' Assigned before CreateDocument, so the page header handler can use this image when
            ' the pages are built.
            Figura = PictureBox1.Image

            link1.PageHeaderFooter = phfTitle2

            link1.Margins.Left = 27
            link1.Margins.Right = 27
            link1.Margins.Bottom = 70
            link1.Margins.Top = 110

            link1.Landscape = True

            link1.CreateDocument()

            ' The preview is modal, so the printing system and the link are disposed only after
            ' the user closes it.
            link1.ShowPreviewDialog()
            link1.PrintingSystem.Dispose()
            link1.Dispose()
            ImprimeRelatorio = True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Builds TituloRelatorio through crtTextoFixo. With a multi-store licence, the store name is
    ''' appended: for example, an ExportaLoja of "Loja1" becomes " Loja:1" after the Replace, giving
    ''' "Relatorio -  Loja:1".
    ''' </summary>
    Private Sub FrmCabeçalho(ByVal Relatorio As String)
        Try
            If Licenca_Multilojas = False Then
                TituloRelatorio = UsarCLS.crtTextoFixo(Relatorio, 86, 3)
            Else
                TituloRelatorio = UsarCLS.crtTextoFixo(Relatorio & " - " & Replace(ExportaLoja, "Loja", " Loja:"), 86, 3)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The handler removes itself on its first run, so LimpaeFoco is called only once, on the first
    ''' paint, when the controls are already visible.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComissoes_Paint
            LimpaeFoco(cbAno, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right-click toggles all groups open or closed. ExpandeLoja records the last state this
    ''' handler set, not the grid's actual state, so after a manual expand the first right-click may
    ''' collapse the groups.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If ExpandeLoja Then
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

#End Region

#Region " Exportar para Formato do Excel "

    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try


            If GridView2.DataRowCount <> 0 Then

                ' Excel export receives the grid control, while HTML and text export receive
                ' GridView2. The file name joins ExportaData and ExportaLoja, for example
                ' Relatorio_DRE_ + date text + store text + .xls.
                ExportaRelatoriosExcel(gcRelatorio, "C:\Ms\SelleRioNet\Relatorios\", "Relatorio_DRE_" & ExportaData & ExportaLoja & ".xls", "Arquivos Excel (*.xls)|*.xls")

            Else

                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try


            If GridView2.DataRowCount <> 0 Then

                ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "Relatorio_DRE_" & ExportaData & ExportaLoja & ".html", "Arquivos Texto (*.html)|*.html")

            Else

                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try


            If GridView2.DataRowCount <> 0 Then

                ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "Relatorio_DRE_" & ExportaData & ExportaLoja & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            Else

                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Rotinas de Uso Geral do Relatorio "

    ''' <summary>
    ''' Same right-click toggle as on GridView5, tracked by its own flag, ExpandeRelatorio.
    ''' </summary>
    Private Sub GridView2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView2.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If ExpandeRelatorio Then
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

    ''' <summary>
    ''' Checking or unchecking the box sets the Marcar cell of every row in GridView5 to the same
    ''' value.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        Try
            If CheckEdit1.Checked Then
                CampoClique(True)
            Else
                CampoClique(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Row handles from 0 to DataRowCount - 1 are data rows only, so group rows are skipped. With
    ''' no rows the loop does not run.
    ''' </summary>
    Private Sub CampoClique(ByVal Value As Boolean)
        Dim I As Integer
        Try

            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", Value)
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows only the months for which ComData returns True, and renumbers them in calendar order
    ''' starting at visible position 1, leaving position 0 to whatever column already holds it. For
    ''' example, if only "03" and "07" pass, March gets index 1, July gets index 2, and the other
    ''' ten month columns are hidden.
    ''' </summary>
    Private Function ZeradoEsconde() As Boolean
        Try
            Dim Indice As Integer
            Dim I As Integer = 0
            ' Indice advances only when a month is shown, so the visible months stay next to each
            ' other with no gaps left by hidden ones.
            Indice = 1
            If ComData("01") Then
                ColunaJaneiro.Visible = True
                ColunaJaneiro.VisibleIndex = Indice
                Indice += 1
            Else
                ColunaJaneiro.Visible = False
            End If
            If ComData("02") Then
                ColunaFevereiro.Visible = True
                ColunaFevereiro.VisibleIndex = Indice
                Indice += 1
            Else
                ColunaFevereiro.Visible = False
            End If
            If ComData("03") Then
                ColunaMarco.Visible = True
                ColunaMarco.VisibleIndex = Indice
                Indice += 1
            Else
                ColunaMarco.Visible = False
            End If
            If ComData("04") Then
                ColunaAbril.Visible = True
                ColunaAbril.VisibleIndex = Indice
                Indice += 1
            Else
                ColunaAbril.Visible = False
            End If
            If ComData("05") Then
                ColunaMaio.Visible = True
                ColunaMaio.VisibleIndex = Indice
                Indice += 1
            Else
                ColunaMaio.Visible = False
            End If
            If ComData("06") Then
                ColunaJunho.Visible = True
                ColunaJunho.VisibleIndex = Indice
                Indice += 1
            Else
                ColunaJunho.Visible = False
            End If
            If ComData("07") Then
                ColunaJulho.Visible = True
                ColunaJulho.VisibleIndex = Indice
                Indice += 1
            Else
                ColunaJulho.Visible = False
            End If
            If ComData("08") Then
                ColunaAgosto.Visible = True
                ColunaAgosto.VisibleIndex = Indice
                Indice += 1
            Else
                ColunaAgosto.Visible = False
            End If
            If ComData("09") Then
                ColunaSetembro.Visible = True
                ColunaSetembro.VisibleIndex = Indice
                Indice += 1
            Else
                ColunaSetembro.Visible = False
            End If
            If ComData("10") Then
                ColunaOutubro.Visible = True
                ColunaOutubro.VisibleIndex = Indice
                Indice += 1
            Else
                ColunaOutubro.Visible = False
            End If
            If ComData("11") Then
                ColunaNovembro.Visible = True
                ColunaNovembro.VisibleIndex = Indice
                Indice += 1
            Else
                ColunaNovembro.Visible = False
            End If
            If ComData("12") Then
                ColunaDezembro.Visible = True
                ColunaDezembro.VisibleIndex = Indice
                Indice += 1
            Else
                ColunaDezembro.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Shared by both month boxes and the year box: Enter (Chr(13)) is turned into a Tab so focus
    ''' moves to the next control, and marking the key handled stops the Enter character from
    ''' reaching the box.
    ''' </summary>
    Private Sub cbMesA_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbMesA.KeyPress, cbMesB.KeyPress, cbAno.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try

    End Sub
#End Region

End Class
