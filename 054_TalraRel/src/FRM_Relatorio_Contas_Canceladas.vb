' Runs a cancelled-accounts report: the user picks a date range and, under a multi-store licence,
' a set of stores, and the results go into a grid that can be printed or exported. On load,
' PageLoad resets the dates, fills the store grid or hides its panel, and calls MarcaLojaDesmarca
' once to set the select-all toggle. Filtrar validates the period, builds a comma-separated list
' of store codes, shows or hides the NFCe columns and runs a stored procedure into GridControl1.
' The print and export handlers act only when GridView2 has rows. The form's fields hold state
' that persists between these calls.
Imports ClassesMisterChefNet
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors.Container
Imports Util

Public Class FRM_Relatorio_Contas_Canceladas


    ''' <summary>
    ''' Holds the value the next MarcaLojaDesmarca call writes to every store row, so it always
    ''' holds the opposite of the current marking.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are expanded; starts True, so the first right-click
    ''' collapses them.
    ''' </summary>
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Comma-separated store codes handed to the stored procedure; Filtrar rebuilds it from scratch
    ''' on each run.
    ''' </summary>
    Private SelecaoLojasC As String = ""
    ''' <summary>
    ''' Lets the Paint handler move focus only once, although Paint fires many times.
    ''' </summary>
    Private FocoInicialDado As Boolean = False

    Private Sub FRM_RelatorioProdutosCancelados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
            ' A False result means PageLoad hit an exception, so the form closes instead of
            ' staying half initialised.
            If PageLoad() = False Then Me.Close() : Exit Sub
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub


    Private Function PageLoad() As Boolean
        ' Stays False unless every step below completes.
        PageLoad = False
        Try

            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Produtos Cancelados"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            LimpaTxtTela()

            Cursor = Cursors.WaitCursor

            '-- Lojas --
            txtDataFim.Enabled = False : txtDataInicio.Enabled = False

            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            '-- Periodo --
            txtDataFim.Enabled = True : txtDataInicio.Enabled = True

            ' With ArmazenaMarcado False, this first call unchecks every store, sets the button to
            ' "Marca Todas" and flips the flag to True, so the first click marks all.
            MarcaLojaDesmarca()
            Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function


#Region "Limpa Tela"
    Private Sub LimpaTxtTela()
        Try
            ' Assigning the short date string back to DateTime drops the time of day, so both
            ' fields start on today's date at midnight.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Filtrar"
    ''' <summary>
    ''' Returns True once the query has run, even with zero rows; any early exit returns False, and
    ''' Finally still restores the cursor and hides the wait label.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Try

            Dim [iS] As Integer, zzt As String

            ' An invalid period stops the run before any store selection or query work.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then : Call LimpaeFoco(txtDataInicio, False) : Exit Function : End If

            SelecaoLojasC = "" : Cursor = Cursors.WaitCursor

            ' Without the multi-store licence the configured store is the only one used, and the
            ' checkbox grid is not read.
            If Licenca_Multilojas = False Then

                SelecaoLojasC = ClasseFuncoesGerais.ConfigLoja
            Else
                For [iS] = 0 To GridView5.DataRowCount - 1
                    ' A row counts as selected only when its displayed text is exactly "Checked".
                    ' For example, rows with codes 1 and 3 checked give "1,3".
                    If GridView5.GetRowCellDisplayText([iS], "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = GridView5.GetRowCellDisplayText([iS], "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & "," & GridView5.GetRowCellDisplayText([iS], "Código Loja")
                        End If
                    End If
                Next
            End If

            ' An empty list means no row was checked, so the query never runs without at least one
            ' store.
            If SelecaoLojasC = "" Then
                Call MontaMsgBox("Escolha uma loja !", 2, Configuracoes.Config.paf_nome)
                Call LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            Cursor = Cursors.WaitCursor : lblAguarde.Visible = True : Application.DoEvents()

            ' The formatted dates go into the command as they are, with no added quotes, unlike
            ' the store list.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            ' The same checkbox also sets the procedure's last argument, so the NFCe columns
            ' appear only when that data was requested.
            ColSerieNFCe.Visible = chkIncluirDadosNFCe.Checked
            ' Hiding a column drops its position in the grid, so with the option on each index is
            ' set again to restore the order of serie, number, key, protocol, status and reason;
            ' with it off the index stays -1, as any other index would show the column again.
            ColSerieNFCe.VisibleIndex = If(chkIncluirDadosNFCe.Checked, 9, -1)
            ColNumeroNFCe.Visible = chkIncluirDadosNFCe.Checked
            ColNumeroNFCe.VisibleIndex = If(chkIncluirDadosNFCe.Checked, 10, -1)
            ColChaveNFCe.Visible = chkIncluirDadosNFCe.Checked
            ColChaveNFCe.VisibleIndex = If(chkIncluirDadosNFCe.Checked, 11, -1)
            ColProtocoloNFCe.Visible = chkIncluirDadosNFCe.Checked
            ColProtocoloNFCe.VisibleIndex = If(chkIncluirDadosNFCe.Checked, 12, -1)
            ColStatusNFCe.Visible = chkIncluirDadosNFCe.Checked
            ColStatusNFCe.VisibleIndex = If(chkIncluirDadosNFCe.Checked, 13, -1)
            ColMotivoNFCe.Visible = chkIncluirDadosNFCe.Checked
            ColMotivoNFCe.VisibleIndex = If(chkIncluirDadosNFCe.Checked, 14, -1)

            ' Single quotes in the store list are doubled so that the list stays one quoted
            ' literal inside the EXEC text.
            zzt = "EXEC [Proc_Rel_39_ContasCanceladas] " & arzDataUmRelatorio & "," & arzDataDoisRelatorio & ",'" & Replace(SelecaoLojasC, "'", "''") & "'," & Booleano.banco(chkIncluirDadosNFCe.Checked)
            ' The full command text is written to a fixed file before it runs, replacing whatever
            ' that file held from the last run.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", zzt)
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, zzt, (Configuracoes.Config.TemWEB)) = False Then
                Call MontaMsgBox("Erro ao carregar a grade !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' An empty result is reported, and focus returns to the start date so the user can
            ' change the period.
            If GridView2.DataRowCount = 0 Then
                Call MontaMsgBox("Nenhum registro encontrado !", 2, Configuracoes.Config.paf_nome)
                Call LimpaeFoco(txtDataInicio, False)
            End If
            Filtrar = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
            lblAguarde.Visible = False
        End Try
    End Function
#End Region


    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then ' ESC
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub FechaTela()
        Try
            LimpaTxtTela()
            Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group after each regrouping so that rows never stay hidden under collapsed
    ''' headers.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call Filtrar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    Private Function PrintRelatorio() As Boolean
        Try
            If GridView2.DataRowCount = 0 Then
                Call MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            Cursor.Current = Cursors.WaitCursor
            ' Each print builds a fresh PrintingSystem and link; both are disposed after the modal
            ' preview closes.
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            link.Component = GridControl1

            ' These values are assigned just before the header handler is attached, replacing the
            ' SQL-formatted dates Filtrar left in the same variables with the text shown in the
            ' date fields.
            TituloRelatorio = "Contas Canceladas"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler link.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim pageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea()
            ' The bracketed placeholders are page-number fields that the printing library fills in
            ' for each page.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)
            Figura = PictureBox1.Image
            link.PageHeaderFooter = phf
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 5
            link.Margins.Right = 5
            link.Landscape = True
            link.CreateDocument()
            ' The preview dialog is modal, so the disposal below runs only after the user closes
            ' it.
            link.ShowPreviewDialog()
            Dim ps As DevExpress.XtraPrinting.PrintingSystem = link.PrintingSystem
            link.Dispose()
            ps.Dispose()
            PrintRelatorio = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    Private Sub FRM_RelatorioProdutosCancelados_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If FocoInicialDado = False Then
                FocoInicialDado = True
                txtDataInicio.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "Marca Desmarca"
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaLojaDesmarca()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the stored flag to every row, then flips it and relabels the button. The button text
    ''' therefore names the action the next click will take, as in "Desmarca Todas" after all rows
    ''' are marked.
    ''' </summary>
    Private Sub MarcaLojaDesmarca()
        Try

            Dim i As Integer
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas" : ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas" : ArmazenaMarcado = True
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Expandir Lojas"
    ''' <summary>
    ''' A right-click anywhere on the store grid switches between collapsing and expanding all
    ''' groups, based on ExpandirLojas rather than on the grid's actual state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region


    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ' The Excel export is passed the grid control, while the HTML and TXT exports
                ' below are passed the view; every export checks for rows first.
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioContasCanceladas.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                Call MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioContasCanceladas.html", "Arquivos Texto (*.html)|*.html")
            Else
                Call MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioContasCanceladas.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                Call MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
