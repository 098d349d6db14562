' Windows form that lists Z-reduction records from the [Livros Fiscais] table for a chosen date
' range and set of stores, then lets the user preview, print or export that list. On load it fills
' both dates with today, loads the store checklist when Licenca_Multilojas is on, and runs the
' mark-all toggle once. The filter button checks the period, turns the checked stores into an OR
' clause, regroups the result grid through AjustaGrid and fills GridControl2 from a built SQL
' string. Printing and the three exports work on the loaded grid and stop with a message when
' GridView1 has no rows. Fields ArmazenaMarcado and ExpandirLojas keep toggle state between
' clicks.
Imports DevExpress.XtraPrinting

Partial Public Class FRM_Relatorio_Reducao_Z
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"
#End Region

#Region "Page Load"
    Private Sub FRM_RelatorioComissoes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' PageLoad returns False only when its Catch runs, so any startup exception shows and
            ' logs the error and then closes the form.
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
    Private Function PageLoad() As Boolean
        PageLoad = False

        ' RotinaErro is set before the Try so the MontaMsgErro and MontaInsertErro calls in the
        ' Catch run with this routine name already in place.
        UsarCLS.RotinaErro = "PageLoad"
        Try
            FuncoesDados.UsarCLS.FormularioProgramaErro = "Relatorio de Fechamentos Recebidos Detalhes"
            FuncoesDados.UsarCLS.ExeProgramaErro = "SelleRio Office"

            LimpaCampos()

            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store list loads and are enabled again only
            ' after loading finishes.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With the multi-store licence off, the store panel is hidden and CarregaRelatorio
            ' filters on UsarCLS.ConfigLoja instead of the checklist.
            If Licenca_Multilojas = True Then
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Runs the same toggle as the mark-all button, so the store rows get the current
            ' ArmazenaMarcado value and the button caption and flag flip.
            ClickGradeLoja()

            Me.Cursor = Cursors.Default

            ' INDICA QUE A ROTINA EXECUTOU COM SUCESSO
            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' The Finally resets the cursor even when an exception skips the line that resets it
            ' inside the Try.
            Me.Cursor = Cursors.Default
        End Try
    End Function
    Private Sub LimpaCampos()
        Try

            ' The short date string is converted back to a DateTime, so both editors start at
            ' midnight of the current day.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Carregamento da Grade"
    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only after the grid query succeeds, including when it finds no rows. It stays
    ''' False for an invalid period, no selected store, a failed grid load or an exception.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False

        UsarCLS.RotinaErro = "ModoCarregamentoGrade"

        Dim ComandoSql As String
        Dim Stop1 As Integer

        Try
            ' An invalid period sends focus back to the start date and stops before any store or
            ' SQL work.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            SelecaoLojas = ""
            SelecaoLojasC = ""

            '----- LOJAS -------- Instrução de pega as lojas mandas 
            If Licenca_Multilojas = False Then
                ' In single-store mode the clause has one term, for example "(G.Loja = 5", and the
                ' closing parenthesis is added below.
                SelecaoLojasC = ("(G.Loja = " & UsarCLS.ConfigLoja)
            Else
                ' Each store row whose "Marcar" cell displays "Checked" adds its code as an OR
                ' term. With stores 3 and 7 checked, this gives "(G.Loja = 3 OR G.Loja = 7".
                For Stop1 = 0 To GridView5.DataRowCount - 1 Step 1
                    If GridView5.GetRowCellDisplayText(Stop1, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = ("(G.Loja = " & GridView5.GetRowCellDisplayText(Stop1, "Código Loja"))
                        Else
                            SelecaoLojasC = SelecaoLojasC & " OR G.Loja = " & GridView5.GetRowCellDisplayText(Stop1, "Código Loja")
                        End If
                    End If
                Next
            End If
            ' An empty clause means no store was checked, so the user is asked to pick one and no
            ' query is run.
            If SelecaoLojasC <> "" Then
                SelecaoLojasC = SelecaoLojasC & ")"
            Else
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            ' COLOCA OS CODIGOS DAS LOJAS LIVRES
            SelecaoLojas = Replace(SelecaoLojasC, "G.", "")

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the wait indicator and cursor repaint before the query blocks the
            ' form.
            Application.DoEvents()
            ' CONVERTE DATAS
            arzDataUmRelatorio = crtdtHora(txtDataInicio.Text & " 00:00:00")
            ' The end date gets 23:59:59 and the start date 00:00:00, so a range of one day covers
            ' every record from that whole day.
            arzDataDoisRelatorio = crtdtHora(txtDataFim.Text & " 23:59:59")

            ' AJUSTA A GRADE
            AjustaGrid()

            ' AjustaGrid has already cleared the data source and set grouping, so this query only
            ' fills rows into the prepared layout.
            ComandoSql = "SELECT " & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Loja], " & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Data Movimento]," & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Nº ECF Estabelecimento]," & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Nº Serie ECF]," & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Data Operação]," & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Operador]," & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Manual]," & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Contador z Final]" & vbNewLine
            ComandoSql = ComandoSql & " FROM " & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Livros Fiscais]" & vbNewLine
            ComandoSql = ComandoSql & "WHERE " & vbNewLine
            ' The WHERE line ends with a space and no line break, so an optional Manual condition
            ' or the ORDER BY is appended straight after it.
            ComandoSql = ComandoSql & vbTab & "[Data Movimento] >= " & arzDataUmRelatorio & " AND [Data Movimento] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & " "
            ' The two checkbox handlers keep these options mutually exclusive. When neither is
            ' checked, both manual and non-manual records are returned.
            If chkApenasManual.Checked = True Then
                ComandoSql = ComandoSql & "AND [Manual] =1 " & vbNewLine
            ElseIf chkApenasNaoManual.Checked = True Then
                ComandoSql = ComandoSql & "AND [Manual] =0 " & vbNewLine
            End If
            ' The sort follows the select list column for column, starting with store and ECF
            ' number, the same order the grid is grouped by.
            ComandoSql = ComandoSql & "ORDER BY " & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Loja], " & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Data Movimento]," & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Nº ECF Estabelecimento]," & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Nº Serie ECF]," & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Data Operação]," & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Operador]," & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Manual]," & vbNewLine
            ComandoSql = ComandoSql & vbTab & "[Contador z Final]" & vbNewLine

            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", ComandoSql)

            'inicio Carregando GRADE ***********************************************************************
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, ComandoSql, UsarCLS.TemWEB) = False Then
                ' Returning here leaves PbAguarde and the cursor to the Finally block.
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            'Fim Carregando GRADE ***********************************************************************

            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False

            ' An empty result is reported but still counts as success, and focus goes back to the
            ' start date so the user can change the range.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
            End If

            CarregaRelatorio = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region "Fecha o Formulario"
    Private Sub PbMenuFim_Click(sender As System.Object, e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FRM_Bloqueio2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
    Private Sub GridView1_EndGrouping(sender As Object, e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridView5_EndGrouping(sender As Object, e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Imprime o Relatorio"
    Private Sub PbMenuImprime_Click(sender As System.Object, e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorio()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds a DevExpress print preview of GridControl2 with a shared page header and a numbered
    ''' footer. It returns False when there are no rows or an exception occurs.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False

        Dim ps As PrintingSystem
        Dim link1 As PrintableComponentLink
        Dim pageHF As PageHeaderFooter
        Dim pfaTemp As PageFooterArea
        Dim Imp As BrickGraphics

        UsarCLS.RotinaErro = "PrintRelatorio"

        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ps = New PrintingSystem
            link1 = New PrintableComponentLink(ps)

            link1.Component = Me.GridControl2
            ' Title, period text and logo are stored on FuncoesDados before CreateDocument, since
            ' the header handler added on the next line runs while the document is being created.
            FuncoesDados.TituloRelatorio = "Redução Z"
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text
            AddHandler link1.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea

            pfaTemp = New PageFooterArea
            ' DevExpress fills the [Page #] and [Pages #] placeholders with the current page
            ' number and the total page count.
            pfaTemp.Content.Add("Página [Page #] of [Pages #]")
            pfaTemp.LineAlignment = BrickAlignment.Near

            pageHF = New PageHeaderFooter(Nothing, pfaTemp)

            FuncoesDados.Figura = PictureBox1.Image
            link1.PageHeaderFooter = pageHF
            link1.Margins.Bottom = 70
            link1.Margins.Top = 110
            '------------------------------
            link1.CreateDocument()
            ' ShowPreviewDialog is modal, so the link and printing system are disposed only after
            ' the user closes the preview.
            link1.ShowPreviewDialog()
            link1.Dispose()
            ps.Dispose()
            '------------------------------
            PrintRelatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region "Seleciona Loja"
    ''' <summary>
    ''' This runs on the first repaint only, so focus starts on the start date and later
    ''' redraws leave it where it is.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComissoes_Paint
            txtDataInicio.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btMarcarTodos_Click(sender As System.Object, e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            ClickGradeLoja()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Writes the current ArmazenaMarcado value into every store row and then inverts it, so
    ''' alternate calls mark and unmark all stores. The caption shows the action the next click will
    ''' take.
    ''' </summary>
    Private Sub ClickGradeLoja()
        Try
            Dim Stop1 As Integer
            For Stop1 = 0 To GridView5.DataRowCount - 1 Step 1
                GridView5.SetRowCellValue(Stop1, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' A right click on the store grid alternates between collapsing and expanding all of its
    ''' groups, with ExpandirLojas holding the last state chosen.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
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

#Region "Exportar"
    Private Sub PbMenuExportaExcel_Click(sender As System.Object, e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ' The Excel export is given GridControl2, while the HTML and text exports below
                ' are given GridView1.
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioFechamentoRecebido.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaHTML_Click(sender As System.Object, e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioFechamentoRecebido.html", "Arquivos html (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuExportaTXT_Click(sender As System.Object, e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioFechamentoRecebido.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Grade"
    ''' <summary>
    ''' Clears the grid and rebuilds its grouping and column order before each query. Group levels
    ''' are numbered in sequence, so every optional group that is skipped moves the later ones up
    ''' one level.
    ''' </summary>
    Private Function AjustaGrid()
        Try
            AjustaGrid = False
            ' LIMPA GRADE 
            ClearDataSourceGrade()

            Application.DoEvents()

            ' AJUSTA A GRADE
            Dim GroupActive As Integer
            Dim ColActive As Integer
            GroupActive = 0
            ColActive = 0

            ' Existing grouping is removed first so that old group levels do not stack on top of
            ' the ones set below.
            GridView1.ClearGrouping()

            If FuncoesDados.Licenca_Multilojas = True Then
                ' Each grouping column is made visible, given the next group index, grouped and
                ' then hidden. With stores and serial both checked, the levels are store 0, ECF 1,
                ' serial 2; without the store option they are ECF 0, serial 1.
                If chkLoja.Checked = True Then
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = GroupActive
                    ColLoja.Group()
                    ColLoja.Visible = False
                    GroupActive = GroupActive + 1
                Else
                    ColLoja.Visible = False
                End If
            Else
                ColLoja.Visible = False
            End If

            ' The ECF number is always a group level, unlike the store and serial levels, which
            ' depend on their checkboxes.
            ColNumeroECF.Visible = True
            ColNumeroECF.GroupIndex = GroupActive
            ColNumeroECF.Group()
            ColNumeroECF.Visible = False
            GroupActive = GroupActive + 1

            If chkNSerieECF.Checked = True Then
                ColNumeroSerieECF.Visible = True
                ColNumeroSerieECF.GroupIndex = GroupActive
                ColNumeroSerieECF.Group()
                ColNumeroSerieECF.Visible = False
                GroupActive = GroupActive + 1
            Else
                ColNumeroSerieECF.Visible = False
            End If

            ' The five detail columns always take visible positions 0 to 4 in this order, whatever
            ' grouping was chosen above.
            ColDataMovimento.Visible = True
            ColDataMovimento.VisibleIndex = ColActive
            ColActive = ColActive + 1

            ColDataOperacao.Visible = True
            ColDataOperacao.VisibleIndex = ColActive
            ColActive = ColActive + 1

            ColOperador.Visible = True
            ColOperador.VisibleIndex = ColActive
            ColActive = ColActive + 1

            ColManual.Visible = True
            ColManual.VisibleIndex = ColActive
            ColActive = ColActive + 1

            ColCRZ.Visible = True
            ColCRZ.VisibleIndex = ColActive
            ColActive = ColActive + 1

            GridView1.BestFitColumns()
            GridView1.RefreshData()

            Application.DoEvents()


        Catch ex As Exception

        End Try
    End Function
    Private Sub ClearDataSourceGrade()
        Try
            GridControl2.DataSource = Nothing

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " Check APENAS MANUAL "
    ''' <summary>
    ''' Checking one manual filter clears the other, so at most one of the two Manual conditions
    ''' reaches the query.
    ''' </summary>
    Private Sub chkApenasManual_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkApenasManual.CheckedChanged
        Try
            If chkApenasManual.Checked = True Then
                Me.chkApenasNaoManual.Checked = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub chkApenasNaoManual_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkApenasNaoManual.CheckedChanged
        Try
            If chkApenasNaoManual.Checked = True Then
                Me.chkApenasManual.Checked = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

End Class
