' Adds the cash-book form's helper routines and event handlers: store selection, reactions to the
' account combos, grid printing and export, opening the financial movement report, and focus and
' text-change handling. The combo handlers reload the page through PageLoad, passing a flag pair
' that differs by combo, and the account handler then loads agency and account data. Printing and
' the three exports stop with a message when GridView2 has no data rows, and printing shows
' ColunaHistorico only while the document is built. The shared flags AberturaTela and LimpaPlano2
' are read and reset here, so their values set elsewhere decide first-paint focus and whether
' txtPlanoContas2 is cleared.
Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

#End Region

#Region "Funçoes e rotinas diversas"

    ''' <summary>
    ''' Selects the stored store UsarCLS.ConfigLoja in the combo and returns True on success. Any
    ''' exception is shown and logged, and the result stays False. If the stored value matches no
    ''' item, SelectedValue becomes Nothing, so the first item is picked and written back to
    ''' ConfigLoja. With at least one item, the setting then names a listed store. An empty combo is
    ''' left with nothing selected.
    ''' </summary>
    Function VerificaLojaSelecionada(ByVal Obj As ComboBox) As Boolean
        VerificaLojaSelecionada = False
        ' The routine name is stored before the Try, so it is already in place if any step below
        ' fails.
        UsarCLS.RotinaErro = "VerificaLojaSelecionada"
        Try
            Obj.SelectedValue = UsarCLS.ConfigLoja

            If Obj.Items.Count > 0 And Obj.SelectedValue Is Nothing Then
                Obj.SelectedIndex = 0
                UsarCLS.ConfigLoja = Obj.SelectedValue
            End If

            VerificaLojaSelecionada = True
        Catch ex As Exception
            Dim ErrorMsg As String
            ErrorMsg = ex.Message
            UsarCLS.MontaMsgErro(ErrorMsg, True)
            UsarCLS.MontaInsertErro(ErrorMsg)
        End Try
    End Function

#End Region
#Region "Procedimentos diversos"

#Region "Combos"

    Private Sub cbLoja_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLoja.SelectionChangeCommitted
        Try
            ' PageLoad gets the pair (True, False) for a store change, the opposite of the pair
            ' the account handler passes.
            If Not Me.PageLoad(True, False) Then Exit Sub
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbNomeConta_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbNomeConta.SelectionChangeCommitted
        Try
            ' Agency and account details load only after PageLoad reports success.
            If Not Me.PageLoad(False, True) Then Exit Sub

            Me.CarregaAgenciaConta()
        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            ' Focus goes to the quick-search box when it is visible, otherwise to the first
            ' date-search field.
            If txtBuscaRapida.Visible Then
                LimpaeFoco(txtBuscaRapida, False)
            Else
                LimpaeFoco(txtDataBusca1, False)
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub PbMenuImprimirGrade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimirGrade.Click
        Try
            ' Impresso False always previews. Focus returns to the quick-search box only after a
            ' successful run, and DoEvents lets pending window messages clear first.
            If Not Me.ImprimeGrade(False, "Movimentação Financeira") Then Exit Sub
            Application.DoEvents()
            txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Function ImprimeGrade(ByVal Impresso As Boolean, ByVal Titulo As String) As Boolean
        ImprimeGrade = False
        UsarCLS.RotinaErro = "ImprimeGrade"
        Try
            ' The empty check reads GridView2, while the printed component is GridControl1.
            If Me.GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem informações!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim phfs As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pfa As DevExpress.XtraPrinting.PageFooterArea
            Dim pcl As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())

            ' The history column is shown for the printout only, and Finally hides it again even
            ' when printing fails.
            Me.ColunaHistorico.Visible = True

            ' GridControl2 is bound to the same data source as GridControl1 before the document is
            ' built.
            Me.GridControl2.DataSource = Me.GridControl1.DataSource

            pcl.Component = Me.GridControl1
            FuncoesDados.TituloRelatorio = Titulo
            ' The title here and Figura below are both set on FuncoesDados before CreateDocument
            ' raises CreatePageHeaderArea.
            AddHandler pcl.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea

            pfa = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is the current page and [Pages #] is the page count, filled in for each page.
            pfa.Content.Add("Página [Page #] of [Pages #]")
            pfa.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Only a footer is supplied, and Nothing leaves the header to the CreatePageHeaderArea
            ' handler.
            phfs = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pfa)
            FuncoesDados.Figura = PictureBox1.Image
            pcl.PageHeaderFooter = phfs
            pcl.Margins.Bottom = 70
            ' The top margin of 110 is the largest, leaving room for the page header area.
            pcl.Margins.Top = 110
            pcl.Margins.Left = 10
            pcl.Margins.Right = 10
            pcl.Landscape = True

            ' Turning this off stops the printing system from prompting about the narrow margins
            ' set above.
            pcl.PrintingSystem.ShowMarginsWarning = False
            pcl.CreateDocument()
            If Impresso Then
                ' Even with Impresso True, an empty ImpressoraEscolhida falls back to the preview,
                ' and any other value opens the print dialog.
                If ImpressoraEscolhida = "" Then pcl.ShowPreviewDialog() Else pcl.PrintDlg()
            Else
                pcl.ShowPreviewDialog()
            End If
            ' The printing system and the link are released only after the dialog closes.
            pcl.PrintingSystem.Dispose()
            pcl.Dispose()
            ImprimeGrade = True
        Catch ex As Exception
            Dim ErrorMsg As String
            ErrorMsg = ex.Message
            UsarCLS.MontaMsgErro(ErrorMsg, True)
            UsarCLS.MontaInsertErro(ErrorMsg)
        Finally
            Me.ColunaHistorico.Visible = False

            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub PbMenuExportarExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", vbInformation, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' The Excel export is given GridControl1, while the TXT and HTML exports are given
            ' GridView2.
            FuncoesDados.ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosGradeLivroCaixa.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", vbInformation, UsarCLS.paf_nome)
                Exit Sub
            End If
            FuncoesDados.ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosGradeLivroCaixa.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", vbInformation, UsarCLS.paf_nome)
                Exit Sub
            End If
            FuncoesDados.ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosGradeLivroCaixa.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Cadastro_Livro_Caixa_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' Focus is set only while AberturaTela is still True, and every paint then clears it,
            ' so this runs on the first paint after opening.
            If AberturaTela Then
                If UsarCLS.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If Me.GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtBuscaRapida.Focus()
                    End If
                End If
            End If
            AberturaTela = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuRelatorios_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuRelatorios.Click

    End Sub
    Private Sub PbMenuMovimentacaoConta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMovimentacaoConta.Click
        Try
            Call RelatorioMovimentacao()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub RelatorioMovimentacao()
        Try
            ' The current user's right to the financial movement report is checked before the
            ' modal report form opens, and a refusal shows a message instead.
            If Not UsarCLS.ChecaDireitoAcesso("MOVIMENTAÇÃO FINANCEIRA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1) Then
                FuncoesDados.MontaMsgBox("Acesso negado !", 3, UsarCLS.paf_nome)
                Exit Sub
            End If

            Dim frmRelatorioQDC As New FRM_Relatorio_Movimentacao_Financeira()
            frmRelatorioQDC.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtSaida_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSaida.KeyPress
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtSaida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSaida.KeyDown
        Try

            ' Enter (key code 13) moves focus on to the second chart-of-accounts field.
            If e.KeyCode = 13 Then
                txtPlanoContas2.Focus()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtPlanoContas1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPlanoContas1.TextChanged
        Try

            ' When LimpaPlano2 is False, one change here keeps txtPlanoContas2. The flag is set
            ' back to True after every change, so later edits clear it again.
            If LimpaPlano2 Then
                txtPlanoContas2.Text = Nullo
            End If
            LimpaPlano2 = True
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
