' Shows a Redução Z report: the user picks a date range, stores from a checkable grid and an
' optional manual/non-manual filter, then the form runs a stored procedure and fills a grouped
' result grid. Loading sets both dates to today. With the multi-store licence it loads the store
' list; otherwise it hides that panel. It then calls ClickGradeLoja once. CarregaRelatorio
' validates the input, builds the store condition in SelecaoLojasC and SelecaoLojas, reshapes
' GridControl2 through AjustaGrid and loads the rows. Printing and the three exports read that
' grid and stop with a message while it has no rows; the report dates travel through shared
' FuncoesDados properties that both loading and printing write.
Imports DevExpress
Imports DevExpress.Skins
Imports DevExpress.Printing
Imports ClassesMisterChefNet


Public Class FRM_Relatorio_Reducao_Z
    ''' <summary>
    ''' Value that the next ClickGradeLoja call writes into every store row's Marcar cell; it starts
    ''' False, so the call made during loading clears all marks.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Whether a right-click on the store grid should collapse (True) or expand (False) its groups
    ''' next.
    ''' </summary>
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Store condition without the "G." prefix, derived from SelecaoLojasC and rebuilt on every
    ''' filter run.
    ''' </summary>
    Private SelecaoLojas As String = ""
    Private SelecaoLojasC As String = ""
    ''' <summary>
    ''' Paint fires repeatedly, so this flag limits the initial focus on the start date to the first
    ''' paint.
    ''' </summary>
    Private FocoInicialFeito As Boolean = False
  
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            ' PageLoad has already shown and logged any error, so a False result just closes the
            ' form instead of leaving it half loaded.
            If Not (PageLoad()) Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every step ran; an exception is shown and logged and leaves False.
    ''' Finally restores the cursor on both paths.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try

            ' Sets the shared screen and program names before any step that can fail, so the error
            ' routines below run with them.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Fechamentos Recebidos Detalhes"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            LimpaCampos()

            Me.Cursor = Cursors.WaitCursor

            ' The date fields stay disabled while the store list loads and are re-enabled
            ' afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store licence the store grid stays empty and hidden, and
            ' CarregaRelatorio uses the configured store instead.
            If FuncoesDados.Licenca_Multilojas Then
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                Me.OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Because ArmazenaMarcado starts False, this first call unchecks every loaded store
            ' and labels the button "Marca Todas", so stores must be picked before filtering.
            ClickGradeLoja()

            Me.Cursor = Cursors.Default

            PageLoad = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function


    Private Sub LimpaCampos()
        Try
            ' Parsing the short date string back with CDate drops the time part, so a load at
            ' 14:35 gives today at midnight; failures are ignored.
            Me.txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            Me.txtDataFim.DateTime = CDate(Now.ToShortDateString)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the grid load succeeds, even with zero rows. An invalid period, no chosen
    ''' store, a failed load or an exception all return False and leave the previous state.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Try
            ' On an invalid period the focus goes back to the start date and the grid keeps
            ' whatever it showed before.
            If Not (FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text)) Then
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If
            Dim SQL As String
            Dim Cont As Integer
            SelecaoLojas = ""
            SelecaoLojasC = ""

            If Not (FuncoesDados.Licenca_Multilojas) Then
                SelecaoLojasC = "(G.Loja = " + ClasseFuncoesGerais.ConfigLoja
            Else
                For Cont = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(Cont, "Marcar") = "Checked" Then
                        If (SelecaoLojasC = "") Then
                            SelecaoLojasC = "(G.Loja = " + GridView5.GetRowCellDisplayText(Cont, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC + " OR G.Loja = " + GridView5.GetRowCellDisplayText(Cont, "Código Loja")
                        End If
                    End If
                Next
            End If
            ' An empty condition means no store was marked; the method exits before the waiting
            ' label or cursor is shown.
            If (SelecaoLojasC <> "") Then
                SelecaoLojasC = SelecaoLojasC + ")"
            Else
                FuncoesDados.MontaMsgBox("Escolha alguma loja !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If
            ' Removes every "G." occurrence, so "(G.Loja = 1 OR G.Loja = 3)" becomes "(Loja = 1 OR
            ' Loja = 3)".
            SelecaoLojas = Replace(SelecaoLojasC, "G.", "")

            Me.lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Lets the waiting label and cursor repaint before the blocking query starts.
            Application.DoEvents()

            ' Widens the period to whole days, from 00:00:00 on the start date to 23:59:59 on the
            ' end date, converted by crtdtHora for the command text. PrintRelatorio later
            ' overwrites these shared values.
            FuncoesDados.arzDataUmRelatorio = FuncoesDados.crtdtHora(txtDataInicio.Text + " 00:00:00")
            FuncoesDados.arzDataDoisRelatorio = FuncoesDados.crtdtHora(txtDataFim.Text + " 23:59:59")

            ' Clears the old rows and regroups the grid before new data is bound.
            AjustaGrid()

            SQL = "SELECT " & vbCrLf
            SQL = SQL & vbTab & "[Loja], " & vbCrLf
            SQL = SQL & vbTab & "[Data Movimento]," & vbCrLf
            SQL = SQL & vbTab & "[Nº ECF Estabelecimento]," & vbCrLf
            SQL = SQL & vbTab & "[Nº Serie ECF]," & vbCrLf
            SQL = SQL & vbTab & "[Data Operação]," & vbCrLf
            SQL = SQL & vbTab & "[Operador]," & vbCrLf
            SQL = SQL & vbTab & "[Manual]," & vbCrLf
            SQL = SQL & vbTab & "[Contador z Final]" & vbCrLf
            SQL = SQL & " FROM " & vbCrLf
            SQL = SQL & vbTab & "[Livros Fiscais]" & vbCrLf
            SQL = SQL & "WHERE " & vbCrLf
            SQL = SQL & vbTab & "[Data Movimento] >= " + FuncoesDados.arzDataUmRelatorio + " AND [Data Movimento] <= " + FuncoesDados.arzDataDoisRelatorio + " AND " + SelecaoLojas + " "
            If chkApenasManual.Checked Then
                SQL = SQL & "AND [Manual] =1 " & vbCrLf
            ElseIf chkApenasNaoManual.Checked Then
                SQL = SQL & "AND [Manual] =0 " & vbCrLf
            End If
            SQL = SQL & "ORDER BY " & vbCrLf
            SQL = SQL & vbTab & "[Loja], " & vbCrLf
            SQL = SQL & vbTab & "[Data Movimento]," & vbCrLf
            SQL = SQL & vbTab & "[Nº ECF Estabelecimento]," & vbCrLf
            SQL = SQL & vbTab & "[Nº Serie ECF]," & vbCrLf
            SQL = SQL & vbTab & "[Data Operação]," & vbCrLf
            SQL = SQL & vbTab & "[Operador]," & vbCrLf
            SQL = SQL & vbTab & "[Manual]," & vbCrLf
            SQL = SQL & vbTab & "[Contador z Final]" & vbCrLf

            ' The procedure gets the start and end, one flag per manual checkbox and the store
            ' condition as a quoted string. The checkbox handlers keep at most one flag set.
            SQL = "EXEC [Proc_Rel_72_ReducaoZ] " + FuncoesDados.arzDataUmRelatorio + "," + FuncoesDados.arzDataDoisRelatorio + "," + CStr(FuncoesDados.crtBooleano(chkApenasManual.Checked)) + "," + CStr(FuncoesDados.crtBooleano(chkApenasNaoManual.Checked)) + ",'" + SelecaoLojas + "'"

            ' Writes the final command text to a local text file before running it.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", SQL)

            ' On failure the method exits early; Finally still hides the waiting label and resets
            ' the cursor.
            If Not FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, GridControl2, SQL, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                FuncoesDados.MontaMsgBox("Erro ao carregar grade !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            Me.lblAguarde.Visible = False

            ' An empty result is reported and focus returns to the start date, but the method
            ' still counts as successful.
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(Me.txtDataInicio, False)
            End If
            CarregaRelatorio = True
            Exit Function
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If (e.KeyCode = Keys.Escape) Then
                CloseFRM()
                ' The form closes on Escape, and the key is left unmarked as handled.
                e.Handled = False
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

    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            ' Also fires after the Group() calls in AjustaGrid, so every group of a new result
            ' starts expanded.
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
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

    ''' <summary>
    ''' Builds a preview of GridControl2 with the shared header handler and a page-number footer.
    ''' Returns False when the grid is empty or an exception occurs.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        Try
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            Link.Component = GridControl2
            FuncoesDados.TituloRelatorio = "Redução Z"
            ' Replaces the converted dates set by CarregaRelatorio with the text typed in the
            ' boxes; the next filter run converts them again.
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text
            ' The title, dates and Figura are all assigned before CreateDocument, which is when
            ' the marginal header event is raised.
            AddHandler Link.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim pageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea()
            ' The printing system replaces [Page #] and [Pages #] with the current page number and
            ' the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Passing Nothing leaves the page header empty, so only the footer is set.
            Dim pageHeaderFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)

            FuncoesDados.Figura = PictureBox1.Image
            Link.PageHeaderFooter = pageHeaderFooter
            Link.Margins.Bottom = 5
            Link.Margins.Top = 5
            Link.Margins.Right = 5
            Link.Margins.Left = 5
            ' The preview dialog is modal, so the printing system and link are disposed only after
            ' it closes.
            Link.CreateDocument()
            Link.ShowPreviewDialog()
            Link.PrintingSystem.Dispose()
            Link.Dispose()

            PrintRelatorio = True


        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Focusing here rather than in Load waits until the controls are actually on screen.
            If Not FocoInicialFeito Then
                FocoInicialFeito = True
                Me.txtDataInicio.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            ClickGradeLoja()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes ArmazenaMarcado into every store row, then flips the flag and sets the label to the
    ''' next action. With the flag True, all rows are checked, the button reads "Desmarca Todas" and
    ''' the flag becomes False.
    ''' </summary>
    Private Sub ClickGradeLoja()
        Try
            Dim I As Integer

            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", ArmazenaMarcado)
            Next
            If (ArmazenaMarcado = True) Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' Only the right button toggles; since ExpandirLojas starts True, the first
            ' right-click collapses every store group.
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

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            ' Exports only when rows exist. Excel receives GridControl2 while HTML and TXT receive
            ' GridView1, each with a default folder, file name and dialog filter.
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioFechamentoRecebido.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioFechamentoRecebido.html", "Arquivos html (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioFechamentoRecebido.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Groups the result in a fixed nesting: store (multi-store licence with chkLoja only), then
    ''' ECF number (always), then serial (chkNSerieECF only). Cont holds the next free group level,
    ''' so with chkLoja off and serial on, the ECF number gets level 0 and the serial level 1.
    ''' </summary>
    Private Function AjustaGrid()
        AjustaGrid = False
        Try
            Dim Cont As Integer = 0
            Dim Col As Integer = 0
            ClearDataSourceGrade()
            Application.DoEvents()
            Cont = 0
            Col = 0

            GridView1.ClearGrouping()

            If FuncoesDados.Licenca_Multilojas Then
                If chkLoja.Checked Then
                    ' Each group column is shown while its GroupIndex is set and hidden
                    ' afterwards, so its value appears only in the group rows.
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = Cont
                    ColLoja.Group()
                    ColLoja.Visible = False
                    Cont = Cont + 1
                Else
                    ColLoja.Visible = False
                End If
            Else
                ColLoja.Visible = False
            End If

            ColNumeroECF.Visible = True
            ColNumeroECF.GroupIndex = Cont
            ColNumeroECF.Group()
            ColNumeroECF.Visible = False
            Cont = Cont + 1
            If chkNSerieECF.Checked Then
                ColNumeroSerieECF.Visible = True
                ColNumeroSerieECF.GroupIndex = Cont
                ColNumeroSerieECF.Group()
                ColNumeroSerieECF.Visible = False
                Cont = Cont + 1
            Else
                ColNumeroSerieECF.Visible = False
            End If

            ' Col numbers the five data columns left to right, 0 to 4, in the order they are set
            ' here.
            ColDataMovimento.Visible = True
            ColDataMovimento.VisibleIndex = Col
            Col = Col + 1
            ColDataOperacao.Visible = True
            ColDataOperacao.VisibleIndex = Col
            Col = Col + 1
            ColOperador.Visible = True
            ColOperador.VisibleIndex = Col
            Col = Col + 1
            ColManual.Visible = True
            ColManual.VisibleIndex = Col
            Col = Col + 1
            ColCRZ.Visible = True
            ColCRZ.VisibleIndex = Col
            Col = Col + 1

            GridView1.BestFitColumns()

            GridView1.RefreshData()
            Application.DoEvents()

        Catch EX As Exception

        End Try
    End Function

    Private Sub ClearDataSourceGrade()
        Try
            ' Detaching the data source removes the previous rows before the grouping is rebuilt.
            GridControl2.DataSource = Nothing
        Catch EX As Exception

        End Try
    End Sub

    Private Sub chkApenasManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkApenasManual.CheckedChanged
        Try
            ' Keeps the two manual filters mutually exclusive; unchecking one never checks the
            ' other, so both may be off.
            If (chkApenasManual.Checked) Then
                Me.chkApenasNaoManual.Checked = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub chkApenasNaoManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkApenasNaoManual.CheckedChanged
        Try
            ' Mirror of the handler above, clearing the manual-only box when this one is checked.
            If (chkApenasNaoManual.Checked) Then
                Me.chkApenasManual.Checked = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
