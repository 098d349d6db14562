' Lists every supplier in a grid and offers print preview and export to Excel, HTML or text.
' Loading the form sets error-context fields on UsarCLS. The filter button then runs a fixed query
' over the suppliers table into GridControl2, which GridView1 displays. The print and export
' handlers work only on the rows that load left in the grid, so the filter must run first or they
' stop with a "no data" message. Each routine that can fail first writes its name to
' UsarCLS.RotinaErro, and its Catch passes the message to MontaMsgErro and MontaInsertErro.
Option Strict Off
Option Explicit On
Public Class FRM_Listagem_Fornecedor

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' PageLoadFRM returns False only when its setup throws, and in that case the form closes as
    ''' soon as it opens.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoadFRM() Then
                System.Windows.Forms.Application.DoEvents()
            Else
                Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the form and program names on UsarCLS, then runs the screen reset and LimpaeFoco on the
    ''' filter button. It returns True only if none of these steps throws.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean
        Dim ret As Boolean = False
        UsarCLS.RotinaErro = "PageLoadFRM"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Listagem de Fornecedores"
            UsarCLS.ExeProgramaErro = "Mister Chef Office"
            LimpaTxtTela()
            LimpaeFoco(btFiltrar, False)
            ret = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return ret
    End Function

    Private Sub LimpaTxtTela()
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows the wait picture and cursor, then calls DoEvents so they repaint before the query
    ''' blocks the UI thread.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        Dim ret As Boolean = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()
            ' The query has no filter values: it returns seven columns for every supplier, sorted
            ' by supplier name. The brackets are needed because some column names contain spaces
            ' or a hyphen.
            Dim MySqlComando As String = "SELECT "
            MySqlComando += vbTab & "[Cidade], "
            MySqlComando += vbTab & "[Nome Fornecedor], "
            MySqlComando += vbTab & "[Contato], "
            MySqlComando += vbTab & "[DDD], "
            MySqlComando += vbTab & "[Telefone], "
            MySqlComando += vbTab & "[Fax], "
            MySqlComando += vbTab & "[e-mail] "
            MySqlComando += "FROM "
            MySqlComando += vbTab & "[Fornecedores] "
            MySqlComando += "ORDER BY "
            MySqlComando += vbTab & "[Nome Fornecedor]"
            ' The finished SQL text is written to a file on every run, before the grid loads.
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", MySqlComando)
            ' If the load reports False, the function exits with ret still False. Finally still
            ' hides the wait picture and resets the cursor.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, MySqlComando, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            Else
                Me.Cursor = Cursors.Default
                PbAguarde.Visible = False
            End If
            ' An empty result is not treated as a failure. The message is shown and ret still
            ' becomes True.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(btFiltrar, False)
            End If
            ret = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
        Return ret
    End Function
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Escape follows the same close path as the exit menu button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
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
            Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Forces every group open after each grouping change, so all rows stay visible and none are
    ''' hidden under collapsed group headers.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprime_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rejects an empty grid before building anything. Otherwise it wraps GridControl2 in a
    ''' PrintableComponentLink with its own new PrintingSystem, which is disposed once the preview
    ''' ends.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        Dim ret As Boolean = False
        UsarCLS.RotinaErro = "PrintRelatorioFRM"
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim myLink As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            myLink.Component = GridControl2
            ' TituloRelatorio and Figura are assigned before CreateDocument, because
            ' CreateDocument is what raises CreatePageHeaderArea.
            TituloRelatorio = "Listagem de Fornecedores"
            AddHandler myLink.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim MyArea As New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] is the current page number and [Pages #] is the total page count.
            MyArea.Content.Add("Página [Page #] of [Pages #]")
            MyArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' The header slot is Nothing and only the footer area is supplied. Header content is
            ' drawn by the CreatePageHeaderArea handler.
            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, MyArea)
            Figura = PictureBox1.Image
            myLink.PageHeaderFooter = phf
            ' Link margins are given in hundredths of an inch, so the top margin of 110 leaves
            ' room for the drawn header.
            myLink.Margins.Bottom = 70
            myLink.Margins.Top = 110
            myLink.CreateDocument()
            myLink.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so these disposals run only after the user closes the
            ' preview.
            myLink.PrintingSystem.Dispose()
            myLink.Dispose()
            ret = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return ret
    End Function
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Excel export receives GridControl2, while the HTML and text exports receive GridView1.
    ''' All three exports use the same row-count guard and message as printing.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosExcel(Me.GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "ListagemDeFornecedores.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosHTML(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "ListagemDeFornecedores.html", "Arquivos html (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosTXT(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "ListagemDeFornecedores.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
