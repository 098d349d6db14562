' Builds a report of cheque payments read from the Caixa table for a date range and a set of
' stores, shows it in a grid grouped as the checkboxes choose, and offers print preview and Excel,
' HTML or text export. Loading runs PageLoadFRM, which fills the store list, marks the stores and
' applies the grouping. The Filtrar button runs CarregaRelatorio, which checks the period, builds
' the store filter and SQL, and loads GridControl2. State is shared through fields declared
' outside this file (CarregandoTela, ArmazenaMarcado, ExpandeLojas, SelecaoLojas, TituloRelatorio,
' Figura). ConfiguraColunas does nothing until PageLoadFRM clears CarregandoTela.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

Partial Public Class FRM_Cheques_Recebidos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"

#End Region

#Region "Form"

    ''' <summary>
    ''' If PageLoadFRM reports failure the form closes at once, before it is ever usable; any
    ''' exception raised here is discarded.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If PageLoadFRM() = False Then
                Me.Close()
                Exit Sub
            End If

            ' Lets pending window messages, such as repaints, run before the load event returns.
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes; an exception is shown and logged through
    ''' UsarCls and leaves the result False, which makes the load handler close the form. The three
    ''' error-context fields are set first so those error routines can report where the failure
    ''' happened.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False
        FuncoesDados.UsarCLS.RotinaErro = "PageLoadFRM"
        Try

            FuncoesDados.UsarCLS.FormularioProgramaErro = "Relatorio de Cheques Recebidos"
            FuncoesDados.UsarCLS.ExeProgramaErro = "SelleRio Office"

            LimpaTxtTela()

            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store list is being loaded and are enabled
            ' again once it is ready.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With the multi-store licence the stores are listed in GridControlLojas and store
            ' grouping starts checked; otherwise the store picker is hidden and CarregaRelatorio
            ' filters on the configured store instead.
            If Licenca_Multilojas = True Then
                chkLoja.Visible = True
                chkLoja.Checked = True
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Sets every store row's Marcar to the current ArmazenaMarcado and then flips the
            ' flag, so that flag's value at this point decides whether the stores start marked or
            ' unmarked.
            ClickGradeLoja()

            ' Checkbox changes made above raise CheckedChanged, and ConfiguraColunas skips its
            ' work while CarregandoTela is True; clearing it here lets the grouping be applied
            ' once, in the next call.
            CarregandoTela = False

            ConfiguraColunas()

            Me.Cursor = Cursors.Default
            PageLoadFRM = True
            Exit Function

        Catch ex As Exception
            UsarCls.MontaMsgErro(ex.Message, True)
            UsarCls.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaTxtTela()
        Try

            ' Both dates are reset to today, so the default period is a single day.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Carrega Relatorio"

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try

            CarregaRelatorio()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False on an invalid period, when no store is chosen, on a failed grid load or on an
    ''' exception. It returns True once the grid is loaded, even when no rows come back.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        FuncoesDados.UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try

            Dim Selecao As String

            If FuncoesDados.UsarCLs.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' The store filter is built twice: SelecaoLojasC with a "G." prefix, and SelecaoLojas
            ' as the same text without it, since the query reads Caixa without an alias. Stores 1
            ' and 3 marked give "(G.Loja = 1 OR G.Loja = 3)" and "(Loja = 1 OR Loja = 3)".
            SelecaoLojas = ""
            SelecaoLojasC = ""
            If Licenca_Multilojas = False Then
                SelecaoLojasC = "(G.Loja = " & FuncoesDados.UsarCls.ConfigLoja
            Else
                Dim ContaLinha As Integer

                For ContaLinha = 0 To GridView5.DataRowCount - 1
                    ' Only rows whose Marcar cell displays the text "Checked" add their store code
                    ' to the OR list.
                    If GridView5.GetRowCellDisplayText(ContaLinha, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(G.Loja = " & GridView5.GetRowCellDisplayText(ContaLinha, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " OR G.Loja = " & GridView5.GetRowCellDisplayText(ContaLinha, "Código Loja")
                        End If
                    End If
                Next
            End If

            ' The closing parenthesis is added only after all stores are joined. An empty filter
            ' means no store was marked, so the user is told and focus moves to the store grid
            ' without running any query.
            If SelecaoLojasC <> "" Then
                SelecaoLojasC = SelecaoLojasC & ")"
                SelecaoLojas = SelecaoLojas & Replace(SelecaoLojasC, "G.", "")
            Else
                FuncoesDados.MontaMsgBox("Escolha alguma loja !", 2, FuncoesDados.UsarCls.paf_nome)
                FuncoesDados.LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            System.Windows.Forms.Application.DoEvents()


            ' The typed dates are converted by Formata_Data_Dados_ST into the form that is joined
            ' straight into the SQL text below.
            FuncoesDados.arzDataUmRelatorio = FuncoesDados.Formata_Data_Dados_ST(txtDataInicio.Text)
            FuncoesDados.arzDataDoisRelatorio = FuncoesDados.Formata_Data_Dados_ST(txtDataFim.Text)

            Selecao = "SELECT "
            Selecao = Selecao & "    Loja, "
            Selecao = Selecao & "    [Data Caixa], "
            Selecao = Selecao & "    [Período], "
            Selecao = Selecao & "    [Nº Caixa], "
            Selecao = Selecao & "	[Nº Cupom], "
            Selecao = Selecao & "	[Valor Total], "
            Selecao = Selecao & "	[Data Vencimento], "
            Selecao = Selecao & "	[Nº Banco], "
            Selecao = Selecao & "	[Nº Cheque], "
            Selecao = Selecao & "	[Telefone], "
            Selecao = Selecao & "	[Nome Cheque], "
            Selecao = Selecao & "	[RG] "
            Selecao = Selecao & "FROM "
            Selecao = Selecao & "	Caixa "
            Selecao = Selecao & "WHERE "

            ' chkDataVencimento chooses which column the range applies to: unchecked filters on
            ' [Data Caixa], checked on [Data Vencimento]. Both bounds are inclusive, only CHEQUE
            ' payments match, and rows are always ordered by [Data Caixa].
            If Me.chkDataVencimento.Checked = False Then
                Selecao = Selecao & "	[Tipo Pagamento] = 'CHEQUE' AND [Data Caixa] >= " & FuncoesDados.arzDataUmRelatorio & _
                       " AND [Data Caixa] <= " & FuncoesDados.arzDataDoisRelatorio & " AND " & SelecaoLojas & " "
            Else
                Selecao = Selecao & "	[Tipo Pagamento] = 'CHEQUE' AND [Data Vencimento] >= " & FuncoesDados.arzDataUmRelatorio & _
                       " AND [Data Vencimento] <= " & FuncoesDados.arzDataDoisRelatorio & " AND " & SelecaoLojas & " "
            End If

            Selecao = Selecao & "ORDER BY "
            Selecao = Selecao & "	[Data Caixa]"

            ' The final SQL text is written to a file on disk before it is run.
            UsarCls.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Selecao)

            ' On a failed load the message is shown and the function returns False; Finally still
            ' hides PbAguarde and restores the cursor.
            If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.UsarCls.ConexaoDados, GridControl2, Selecao, FuncoesDados.UsarCls.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar grade !", 2, FuncoesDados.UsarCls.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default

            PbAguarde.Visible = False

            ' An empty result is not treated as a failure: the user is told, focus returns to the
            ' start date and the function still returns True.
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 1, FuncoesDados.UsarCls.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
            End If

            CarregaRelatorio = True
            Exit Function

        Catch ex As Exception
            UsarCls.MontaMsgErro(ex.Message, True)
            UsarCls.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

#Region "Eventos"

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try

            CloseFRM()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form from any focused control that passes the key to the form.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                CloseFRM()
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

    ''' <summary>
    ''' Expanding after each grouping change keeps every detail row visible under the groups set by
    ''' ConfiguraColunas.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try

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

#End Region

#Region "PrintRelatorio"

    Private Sub PbMenuImprime_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try

            PrintRelatorio()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refuses an empty grid, then prints GridControl2 through a PrintableComponentLink. The title,
    ''' dates and Figura are assigned before CreateDocument, which is when the registered
    ''' page-header event is raised. Returns True once the preview dialog has been closed.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        FuncoesDados.UsarCLS.RotinaErro = "PrintRelatorio"
        Try

            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, FuncoesDados.UsarCls.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim current As DevExpress.XtraPrinting.BrickGraphics = Nothing
            Dim ps As New DevExpress.XtraPrinting.PrintingSystem()
            ' create a link to the grid control via its PrintableComponentLink
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(ps)
            ' set the link's Component property to the grid
            link.Component = GridControl2
            TituloRelatorio = "Cheques Recebidos"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim footerPageArea As New DevExpress.XtraPrinting.PageFooterArea()
            ' DevExpress replaces [Page #] and [Pages #] with the page number and page count; the
            ' header part is Nothing because the header comes from the CreatePageHeaderArea
            ' handler.
            footerPageArea.Content.Add("Página [Page #] of [Pages #]")
            footerPageArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim hf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerPageArea)
            Figura = PictureBox1.Image
            link.PageHeaderFooter = hf
            link.Margins.Bottom = 70
            link.Margins.Top = 110
            link.CreateDocument()
            ' The preview is modal, so the printing system and link are disposed only after the
            ' user closes it.
            link.ShowPreviewDialog()
            ps.Dispose()
            link.Dispose()

            PrintRelatorio = True
            Exit Function

        Catch ex As Exception
            UsarCls.MontaMsgErro(ex.Message, True)
            UsarCls.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

#Region "Menu"

    ''' <summary>
    ''' Each repaint of the form moves focus back to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

            txtDataInicio.Focus()

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Grade Loja"

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try

            ClickGradeLoja()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works as a toggle: all rows get the current flag, then the flag is inverted and the caption
    ''' names the next action. With ArmazenaMarcado True every store is marked, the caption becomes
    ''' "Desmarca Todas" and the flag becomes False, so the next click unmarks all.
    ''' </summary>
    Private Sub ClickGradeLoja()
        Try

            Dim ContaLinha As Integer

            For ContaLinha = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(ContaLinha, "Marcar", ArmazenaMarcado)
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
    ''' A right click alternately collapses and expands the store groups; ExpandeLojas remembers
    ''' which was done last.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandeLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandeLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandeLojas = True
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "chk"

    ''' <summary>
    ''' Any of the four grouping checkboxes rebuilds the grouping from scratch.
    ''' </summary>
    Private Sub chkDataCaixa_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPeriodo.CheckedChanged, chkDataCaixa.CheckedChanged, chkCaixa.CheckedChanged, chkLoja.CheckedChanged
        Try

            ConfiguraColunas()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears grouping, then gives each checked column the next GroupIndex in the fixed order
    ''' store, cash date, period, register. With only chkDataCaixa and chkCaixa checked, [Data
    ''' Caixa] gets 0 and [Nº Caixa] gets 1. Each grouped column is shown, grouped and hidden again
    ''' so it appears only in the group rows.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Try
            If CarregandoTela = False Then

                PbAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor

                System.Windows.Forms.Application.DoEvents()

                GridView1.ClearGrouping()

                Dim GroupIndex As Integer = 0
                Dim VisibleIndex As Integer = 0

                If chkLoja.Checked = True Then
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = GroupIndex
                    ColLoja.Group()
                    ColLoja.Visible = False
                    GroupIndex = GroupIndex + 1
                Else
                    ColLoja.Visible = False
                End If

                If chkDataCaixa.Checked = True Then
                    ColDataCaixa.Visible = True
                    ColDataCaixa.GroupIndex = GroupIndex
                    ColDataCaixa.Group()
                    ColDataCaixa.Visible = False
                    GroupIndex = GroupIndex + 1
                Else
                    ColDataCaixa.Visible = False
                End If

                If chkPeriodo.Checked = True Then
                    ColPeriodo.Visible = True
                    ColPeriodo.GroupIndex = GroupIndex
                    ColPeriodo.Group()
                    ColPeriodo.Visible = False
                    GroupIndex = GroupIndex + 1
                Else
                    ColPeriodo.Visible = False
                End If

                If chkCaixa.Checked = True Then
                    ColCaixa.Visible = True
                    ColCaixa.GroupIndex = GroupIndex
                    ColCaixa.Group()
                    ColCaixa.Visible = False
                    GroupIndex = GroupIndex + 1
                Else
                    ColCaixa.Visible = False
                End If

                ' The detail columns get fixed positions 0 to 6 in this order whatever grouping
                ' was chosen.
                ColDataVencimento.VisibleIndex = VisibleIndex
                VisibleIndex = VisibleIndex + 1

                ColValor.VisibleIndex = VisibleIndex
                VisibleIndex = VisibleIndex + 1

                ColCupom.VisibleIndex = VisibleIndex
                VisibleIndex = VisibleIndex + 1

                ColCheque.VisibleIndex = VisibleIndex
                VisibleIndex = VisibleIndex + 1

                ColBanco.VisibleIndex = VisibleIndex
                VisibleIndex = VisibleIndex + 1

                ColTelefone.VisibleIndex = VisibleIndex
                VisibleIndex = VisibleIndex + 1

                ColRG.VisibleIndex = VisibleIndex
                VisibleIndex = VisibleIndex + 1

                ' Grouped columns stay out of the detail rows.
                GridView1.OptionsView.ShowGroupedColumns = False

                GridView1.RefreshData()

                System.Windows.Forms.Application.DoEvents()
            End If

        Catch ex As Exception
            UsarCls.MontaMsgErro(ex.Message, True)
            UsarCls.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Exporta Excel"

    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try

            ' Exports only when the grid has rows; the folder, file name and dialog filter are
            ' passed as defaults. Excel export takes GridControl2 while HTML and text take
            ' GridView1.
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioChequesRecebidos.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, FuncoesDados.UsarCls.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try

            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioChequesRecebidos.html", "Arquivos html (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, FuncoesDados.UsarCls.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try

            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioChequesRecebidos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, FuncoesDados.UsarCls.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Changing which date the range applies to empties the grid, so rows from the previous basis
    ''' are never printed or exported under the new one; DataRowCount becomes zero until Filtrar
    ''' runs again.
    ''' </summary>
    Private Sub chkDataVencimento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDataVencimento.CheckedChanged
        Try

            GridControl2.DataSource = Nothing

        Catch ex As Exception
        End Try
    End Sub
End Class
