' Shows every customer in the Clientes table whose Deletado flag is zero, with their points, in a
' DevExpress grid, and lets the user reload, print-preview or export that grid. On load, PageLoad
' shows a wait indicator, pauses, then calls CarregaRelatorio, and the form closes if PageLoad
' does not return True. CarregaRelatorio builds the query, writes it to a text file and fills
' GridControl2 through CarregaGridTotalLocal. The print and export handlers all read from that
' same grid and only show a "no data" message when GridView1 has no rows.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Public Class FRM_Relatorio_Pontos_Cliente
    Inherits DevExpress.XtraEditors.XtraForm

    Private ArmazenaMarcado As Boolean = False
    Private ArmazenaExpandeLoja As Boolean = True
    Private SelecaoLojas As String = ""
    Private SelecaoLojasC As String = ""

    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True once CarregaRelatorio has been called. If a step throws, the Catch reports the
    ''' error and the function ends without a Return, so it yields the default False and the Load
    ''' handler closes the form. CarregaRelatorio catches its own errors and its Boolean result is
    ''' not checked here, so a failed grid load leaves the form open.
    ''' </summary>
    Private Function PageLoad() As Boolean
        UsarCLS.RotinaErro = "PageLoad"
        Try

            UsarCLS.FormularioProgramaErro = "Relatorio Pontuacao de Clientes"
            UsarCLS.ExeProgramaErro = "Mister Chef Office"
            LimpaTxtTela()

            ' DoEvents lets the wait cursor and PbAguarde paint before Sleep(2000) and the query
            ' block the UI thread.
            Me.Cursor = Cursors.WaitCursor
            PbAguarde.Visible = True
            Application.DoEvents()
            System.Threading.Thread.Sleep(2000)

            CarregaRelatorio()

            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Function
    Private Sub LimpaTxtTela()
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuRecarrega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuRecarrega.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub
    Private Function CarregaRelatorio() As Boolean
        ' This overwrites the label that PageLoad set. While loading runs from PageLoad,
        ' RotinaErro therefore reads "ModoCarregamentoGrade" for the rest of that call, including
        ' in PageLoad's Catch.
        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try
            'Carrega os dados do itens
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            Dim SQL As String


            ' Selects the seven columns the grid shows. The fragments are joined with their own
            ' spaces, so the text reads "...FROM Clientes WHERE    Deletado = 0".
            SQL = "SELECT "
            SQL += "	Tipo, "
            SQL += "	[Nome Cliente], "
            SQL += "	[Código Cliente], "
            SQL += "	Loja, "
            SQL += "	Telefone, "
            SQL += "	Pontos, "
            SQL += "	[Pontos Acumulados] "
            SQL += "FROM "
            SQL += "	Clientes "
            'deixa visivel apenas os clientes 
            SQL += "WHERE"
            SQL += "    Deletado = 0"

            'Grava o comando de SQL para debug
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", SQL)

            ' On failure the message is shown and Exit Function returns False, but the Finally
            ' block still hides PbAguarde and restores the cursor.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, SQL, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False
            'Mensagem se n existir
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
            End If


            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                ' The form is already closing here, and the key is left unhandled rather than
                ' marked as consumed.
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

    ''' <summary>
    ''' After the user drags a column to group by, every group is expanded again, so grouped rows
    ''' stay visible instead of collapsing.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorio()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds a printable link over GridControl2, which is the same grid the user sees, so
    ''' grouping, sorting and filtering carry into the page. Returns False when the grid is empty or
    ''' an error is caught, and True after the preview closes.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        UsarCLS.RotinaErro = "PrintRelatorio"
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If
            Cursor.Current = Cursors.WaitCursor
            Dim CrystalReport1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            CrystalReport1.Component = GridControl2

            ' These shared values are assigned before CreateDocument, which raises the
            ' CreatePageHeaderArea handler added below. Both dates are today's date.
            TituloRelatorio = "Pontuacao de Clientes"
            arzDataUmRelatorio = Now.ToShortDateString
            arzDataDoisRelatorio = Now.ToShortDateString

            AddHandler CrystalReport1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim areaFooter As New DevExpress.XtraPrinting.PageFooterArea()
            areaFooter.Content.Add("Página [Page #] of [Pages #]")
            areaFooter.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Only a footer area is given. The page header is drawn by the CreatePageHeaderArea
            ' handler instead.
            Dim customHeaderFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, areaFooter)
            Figura = CType(PictureBox1.Image, System.Drawing.Bitmap)
            CrystalReport1.PageHeaderFooter = customHeaderFooter

            CrystalReport1.Margins.Bottom = 70
            CrystalReport1.Margins.Top = 110

            ' The document must be generated before it can be previewed. ShowPreviewDialog is
            ' modal, so the disposals below run only after the preview window closes.
            CrystalReport1.CreateDocument()

            CrystalReport1.ShowPreviewDialog()

            CrystalReport1.PrintingSystem.Dispose()
            CrystalReport1.Dispose()

            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ' All three exports use the same default folder and file name stem. Excel receives
                ' GridControl2, while HTML and TXT receive GridView1.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioPontuacaoCliente.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioPontuacaoCliente.html", "Arquivos html (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ' The TXT export passes two extra arguments, an empty string and True, which the
                ' other exports do not use.
                ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioPontuacaoCliente.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
