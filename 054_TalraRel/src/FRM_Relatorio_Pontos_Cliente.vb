' Shows a customer points report in a DevExpress grid, filled by a stored procedure that receives
' the current user's code, and lets the user reload, preview and print, or export it to Excel,
' HTML or text. On load the form registers its skin, then PageLoad sets the error context, shows
' the wait label and calls CarregaRelatorio; a False from PageLoad closes the form. Reload calls
' CarregaRelatorio again. Printing and the three exports first check that the grid holds rows and
' show a message instead when it is empty. Escape and the end button both close the form through
' CloseFRM.
Option Explicit On
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Relatorio_Pontos_Cliente
    Private ArmazenaMarcado As Boolean = False
    Private ArmazenaExpandeLoja As Boolean = True
    Private SelecaoLojas As String = ""

    ''' <summary>
    ''' The skin assembly is registered before any data loads. Any exception raised here is
    ''' swallowed, so the form stays open.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True once CarregaRelatorio has run, whatever it returned; only an exception thrown
    ''' in this method leaves it False and makes the load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' Stores the form and program names in shared fields of ClasseFuncoesGerais before any
            ' step that can fail, so they are already set when MontaMsgErro and MontaInsertErro
            ' run in the Catch below.
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Pontuacao de Clientes"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"
            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor
            Me.lblAguarde.Visible = True
            ' DoEvents lets the wait cursor and label paint before Sleep blocks the UI thread for
            ' 2000 ms (two seconds).
            Application.DoEvents()
            Threading.Thread.Sleep(2000)
            CarregaRelatorio()
            PageLoad = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            ' The Finally block restores the cursor on success and on failure alike.
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaTxtTela()
        Try
        Catch ex As Exception
        End Try
    End Sub
    Private SelecaoLojasC As String = ""

    ''' <summary>
    ''' Fills GridControl2 through FuncoesDados.CarregaGridTotalLocal and returns True once the grid
    ''' loads, even when it loads empty. PageLoad and the reload button both call it.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Try
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            Dim strSql As String

            strSql = "SELECT "
            strSql += "	Tipo, "
            strSql += "	[Nome Cliente], "
            strSql += "	[Código Cliente], "
            strSql += "	Loja, "
            strSql += "	Telefone, "
            strSql += "	Pontos, "
            strSql += "	[Pontos Acumulados] "
            strSql += "FROM "
            strSql += "	Clientes "
            strSql += "WHERE"
            strSql += "    Deletado = 0"
            strSql += " and loja in(select loja from loja_usuario where usuario=" & Config.ConfigUsuarioCodigo & ")"

            ' The procedure call gets the user code appended as text, so the rows that come back
            ' depend on the logged-in user.
            strSql = "EXEC [Proc_Rel_51_PontoCliente] " & Config.ConfigUsuarioCodigo
            'Debug/Log
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", strSql) 'DEBUG

            ' If the grid fails to load, an error box appears and the function exits with False;
            ' the Finally block still hides the label and resets the cursor.
            If FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, strSql, Config.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            Me.lblAguarde.Visible = False

            ' An empty result is not a failure: the user sees a notice and the function still
            ' returns True.
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
            End If
            CarregaRelatorio = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Escape closes the form; other keys are ignored.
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

    ''' <summary>
    ''' Each time grouping ends, every group is expanded so that no rows stay hidden under collapsed
    ''' headers.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            Me.GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a print preview of GridControl2 and returns True after the preview dialog closes.
    ''' With an empty view it shows a message and returns False.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        Try
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Function
            End If
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim pc As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            pc.Component = GridControl2
            ' These shared FuncoesDados fields are set just before the header handler is attached.
            ' Both date fields get the same current date.
            FuncoesDados.TituloRelatorio = "Pontuacao de Clientes"
            FuncoesDados.arzDataUmRelatorio = Now.ToShortDateString
            FuncoesDados.arzDataDoisRelatorio = Now.ToShortDateString
            AddHandler pc.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea
            ' Inserts page info into the page footer.
            Dim pageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] is the current page and [Pages #] is the page total.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' Passing Nothing leaves the header area unset here; only the page-number footer is
            ' supplied.
            Dim myHeaderFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)

            ' The form's PictureBox image is handed to FuncoesDados through a shared field before
            ' the document is built.
            FuncoesDados.Figura = PictureBox1.Image

            pc.PageHeaderFooter = myHeaderFooter

            pc.Margins.Bottom = 5
            pc.Margins.Top = 5
            pc.Margins.Left = 5
            pc.Margins.Right = 5

            ' CreateDocument must run before the preview can show pages. ShowPreviewDialog is
            ' modal, so the disposal on the next lines happens only after the user closes the
            ' preview.
            pc.CreateDocument()
            pc.ShowPreviewDialog()
            pc.PrintingSystem.Dispose()
            pc.Dispose()
            PrintRelatorio = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Resets Me.Cursor, while the wait cursor above was set through Cursor.Current.
            Me.Cursor = Cursors.Default
        End Try
    End Function
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reload reruns the same query without the two-second pause used at startup.
    ''' </summary>
    Private Sub btnMenuRecarrega_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRecarrega.ItemClick
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorio()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each export checks DataRowCount first. The Excel export passes GridControl2, while the HTML
    ''' and text exports pass GridView1; each gives a default folder, file name and file-type
    ''' filter.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioPontuacaoCliente.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuExportaHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHTML.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioPontuacaoCliente.html", "Arquivos html (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioPontuacaoCliente.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
