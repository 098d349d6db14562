' Lists each composite product of the configured store with its component items, quantities and
' units, and lets the user print or export that list. On load the form runs FrmLoad and then
' FrmEvento, or closes if FrmLoad fails. The filter button calls FrmCarrega, which builds the SQL
' text, writes it to a file and fills GridControl2 through GridLoadModulo. The print and export
' handlers, and FrmTexto, all refuse to act while GridView1 has no rows. Setting ComVND to True
' stops FrmCarrega and FrmTexto from showing a message box when the result is empty.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraPrinting
Imports Pelvatra.PowerTouch
Imports System.Drawing.Printing
Public Class FRM_RelatorioComposicoesPAF
	Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When True, FrmCarrega and FrmTexto show no message box for an empty grid. Being Public, it
    ''' has to be set before those methods are called.
    ''' </summary>
    Public ComVND As Boolean = False
    ''' <summary>
    ''' The form closes itself whenever FrmLoad returns False. Any exception raised here is
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If FrmLoad() = True Then
                FrmEvento()
            Else
                Me.Close()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Function FrmLoad() As Boolean
        ' This default is what gets returned only when the Catch runs, because the Try block ends
        ' with Return True.
        FrmLoad = False
        Try
            FrmClear()
            LimpaeFoco(btFiltrar, False)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    Private Sub FrmClear()
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FrmCarrega()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the grid loads, even when no rows come back. It returns False if
    ''' GridLoadModulo fails or an exception is raised. The Finally block hides PbAguarde and
    ''' restores the cursor on every path, early exits included.
    ''' </summary>
    Public Function FrmCarrega() As Boolean
        FrmCarrega = False
        Try
            PbAguarde.Visible = True
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            FrmEvento()
            Dim Prog As String = "SELECT "

            Prog += vbTab + "C.[Código Composto], "
            Prog += vbTab + "E.[Nome Produto] as [Nome Composto], "
            Prog += vbTab + "C.[Código Composição], "
            Prog += vbTab + "U.[Nome Produto] as [Nome Composição], "
            Prog += vbTab + "C.[Quantidade], "
            Prog += vbTab + "U.[Unidade] "
            Prog += "FROM "
            ' Estoque is joined twice. E supplies the composite's name and U supplies the
            ' component's name and unit. A component code with no Estoque row is therefore left
            ' out of the result.
            Prog += vbTab + "[Composições] C, [Estoque] E, [Estoque] U "
            Prog += "WHERE "
            ' The store number comes from UsarCLS.ConfigLoja, passed through C_numCampo and
            ' concatenated into the text. Only composites flagged Produto Composto = 1 and
            ' Processado = 0 are kept.
            Prog += vbTab + "C.[Loja] = " + UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) + " AND C.[Código Composto] = E.[Código Produto] AND E.[Produto Composto] = 1 AND E.[Processado] = 0 AND C.[Código Composição] = U.[Código Produto] "
            ' Rows come out grouped by composite, with each composite's components in code order.
            Prog += "ORDER BY "
            Prog += vbTab + "C.[Código Composto], "
            Prog += vbTab + "C.[Código Composição]"

            UsarCLS.WriteFileIO("C:\Ms\Sellerionet\Comando.txt", Prog, True)

            ' When GridLoadModulo reports a failure, the method exits with False and shows no
            ' message of its own.
            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl2, Prog, UsarCLS.TemWEB) = False Then
                FrmCarrega = False

                Exit Function
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            PbAguarde.Visible = False

            ' The message and refocus happen only for zero rows while ComVND is False.
            If GridView1.DataRowCount = 0 And Not ComVND Then
                Call MsgBox("Nenhum registro encontrado !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle), UsarCLS.paf_nome)
                LimpaeFoco(btFiltrar, False)
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ' ======= botoes e menu ; operaçoes ======== 

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
                Exit Sub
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

    ''' <summary>
    ''' Every grouping change re-expands all groups, so detail rows stay visible on screen and in
    ''' print.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprime_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            FrmImprime()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens a print preview of GridControl2 and returns True after the preview closes. It returns
    ''' False for an empty grid or on an exception, which is shown in a message box.
    ''' </summary>
    Private Function FrmImprime() As Boolean
        FrmImprime = False

        Try
            If GridView1.DataRowCount = 0 Then
                Call MsgBox("Lista sem dados !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle), UsarCLS.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim printableLink As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())
            printableLink.Component = GridControl2
            ' TituloRelatorio and Figura are assigned before CreateDocument builds the pages,
            ' which is when the CreatePageHeaderArea handler is raised.
            TituloRelatorio = "Listagem de Produtos e Composições"
            AddHandler printableLink.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim footerArea As PageFooterArea = New PageFooterArea()

            ' The printing system fills the [Page #] and [Pages #] placeholders on each page. This
            ' PageHeaderFooter has no header area, so the page header comes only from the event
            ' handler.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = BrickAlignment.Center
            Dim pageFooter As PageHeaderFooter = New PageHeaderFooter(Nothing, footerArea)
            Figura = CType(PictureBox1.Image, System.Drawing.Bitmap)

            printableLink.PageHeaderFooter = pageFooter

            ' The top margin is larger than the bottom one to leave space above the grid for the
            ' page header.
            printableLink.Margins.Bottom = 70
            printableLink.Margins.Top = 110
            printableLink.CreateDocument()

            ' ShowPreviewDialog is modal, so the PrintingSystem and the link are disposed only
            ' after the user closes the preview.
            printableLink.ShowPreviewDialog()
            printableLink.PrintingSystem.Dispose()
            printableLink.Dispose()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView1.DataRowCount = 0 Then
                Call MsgBox("Lista sem dados !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle), UsarCLS.paf_nome)
                Exit Sub
            End If

            ' Excel export is given GridControl2, while the HTML and TXT exports below are given
            ' GridView1.
            ExportaRelatoriosExcel(GridControl2, "C:\Ms\SelleRioNet\Relatorios\", "ListagemComposicoes.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView1.DataRowCount = 0 Then
                Call MsgBox("Lista sem dados !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle), UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "ListagemComposicoes.html", "Arquivos html (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView1.DataRowCount = 0 Then
                Call MsgBox("Lista sem dados !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle), UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "ListagemComposicoes.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same text export as the TXT button, but with an extra TabComposto.txt path and
    ''' False as the last argument. Unlike the button handler, it shows exception messages. When the
    ''' grid is empty and ComVND is True, it returns without any message.
    ''' </summary>
    Public Sub FrmTexto()
        Try
            If GridView1.DataRowCount <> 0 Then

                ExportaRelatoriosTXT(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "ListagemComposicoes.txt", "Arquivos Texto (*.txt)|*.txt", "C:\Ms\SelleRioNet\TabComposto.txt", False)

            Else

                If ComVND = False Then
                    Call MsgBox("Lista sem dados !", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle), UsarCLS.paf_nome)

                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
