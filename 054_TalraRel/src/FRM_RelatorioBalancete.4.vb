' Code-behind for a balance report screen: event handlers on the filter check boxes, the grids and
' the menu buttons. Changing a filter that affects the data clears the grid through
' ClearDataSourceGrade. DimensionaTela rebuilds the GridView2 grouping after the chart-of-accounts
' boxes change. The export and print buttons work from whatever GridView2 currently holds. Two
' form fields, ExpandirLojas and MarcarTodos, hold toggle state between clicks, so each
' right-click or button press does the opposite of the previous one.
Imports SelleRio.Classes
Imports Util.Conversoes
Imports DevExpress.Utils
Imports ClassesDraveDex
Partial Public Class FRM_RelatorioBalancete
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs after any grouping change, including those made in DimensionaTela, so that newly
    ''' grouped rows are expanded and not hidden inside collapsed groups.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the twelve month columns are checked. If the footer summary text converts to a negative
    ''' number, for example -150, the footerApp appearance is applied to that footer cell; zero or
    ''' positive totals keep the default look.
    ''' </summary>
    Private Sub GridView2_CustomDrawFooterCell(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView2.CustomDrawFooterCell
        Try
            Select Case e.Column.FieldName

                Case "Jan", "Fev", "Mar", "Abr", "Mai", "Jun", "Jul", "Ago", "Set", "Out", "Nov", "Dez"
                    If Converters.CDblMister(e.Column.SummaryText) < 0.0 Then
                        AppearanceHelper.Apply(e.Appearance, footerApp)
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right-click toggles all store groups in GridView5. ExpandirLojas remembers the last
    ''' action, so the first click collapses if it starts as True and expands if it starts as False.
    ''' </summary>
    Private Sub GridControlLojas_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Expandir todas as Lojas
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

    ''' <summary>
    ''' If the text is longer than four characters, a full date typed in is cut down to its year. A
    ''' text of four characters or fewer is kept, and a value Year cannot read leaves the text
    ''' unchanged.
    ''' </summary>
    Private Sub txtDataInicio_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Len(txtDataInicio.Text) > 4 Then
                txtDataInicio.Text = Year(txtDataInicio.Text)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Changing this option clears the grid before it runs again.
    ''' </summary>
    Private Sub chkSangria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSangria.CheckedChanged
        Try
            ClearDataSourceGrade()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The four expense date boxes are kept so that at most one is checked. Checking one unchecks
    ''' the other three, and their handlers then see Checked = False and do nothing. Unchecking the
    ''' current box leaves none checked.
    ''' </summary>
    Private Sub chkdtEmissaoDespesas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdtEmissaoDespesas.CheckedChanged
        Try
            If chkdtEmissaoDespesas.Checked then 
                chkdtRegistroDespesas.checked = False
                chkdtPagamentoDespesas.checked = False
                chkdtVencimentoDespesas.checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkdtRegistroDespesas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdtRegistroDespesas.CheckedChanged
        Try
            If chkdtRegistroDespesas.Checked then 
                chkdtEmissaoDespesas.checked = False
                chkdtPagamentoDespesas.checked = False
                chkdtVencimentoDespesas.checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkdtVencimentoDespesas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdtVencimentoDespesas.CheckedChanged
        Try
            If chkdtVencimentoDespesas.Checked then 
                chkdtEmissaoDespesas.checked = False
                chkdtPagamentoDespesas.checked = False
                chkdtRegistroDespesas.checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkdtPagamentoDespesas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdtPagamentoDespesas.CheckedChanged
        Try
            If chkdtPagamentoDespesas.Checked then 
                chkdtEmissaoDespesas.checked = False
                chkdtVencimentoDespesas.checked = False
                chkdtRegistroDespesas.checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' These two revenue boxes are kept as exact opposites. Unchecking Vencimento checks Caixa.
    ''' That fires Caixa's handler with Checked = True, which sets Vencimento to False; it is
    ''' already False, so the chain stops there.
    ''' </summary>
    Private Sub ChkDtVencimentoReceita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDtVencimentoReceita.CheckedChanged
        Try
            If ChkDtVencimentoReceita.Checked = True then 
                ChkDtCaixaReceita.Checked = False
            Else
                ChkDtCaixaReceita.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ChkDtCaixaReceita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDtCaixaReceita.CheckedChanged
        Try
            If ChkDtCaixaReceita.Checked = True then 
                ChkDtVencimentoReceita.Checked = False
            Else
                ChkDtVencimentoReceita.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only if every step finishes. It starts as False, so an exception shows and logs
    ''' the error and returns False. Passing False skips the regrouping but still clears and
    ''' refreshes the grid.
    ''' </summary>
    Private Function DimensionaTela(ByVal Plano_Um_Dois as boolean) As boolean
        Try
            DimensionaTela = False

            ClearDataSourceGrade()
            ' Lets the form process pending UI messages so the cleared grid is drawn before
            ' regrouping.
            Application.DoEvents
 
            ' Grouping order: Tipo always gets group index 0. Plano de contas gets index 1 only
            ' when both boxes are checked. For example, with only box 1 checked, the grid is
            ' grouped by Tipo alone.
            If Plano_Um_Dois = True then
                GridView2.ClearGrouping()
                Dim Agrupamento as integer =0
                ' The column is made visible long enough to be grouped, then hidden again.
                ' ShowGroupedColumns = False below also keeps grouped columns out of the data
                ' area.
                ColunaTipo.Visible = True
                ColunaTipo.GroupIndex = Agrupamento
                ColunaTipo.Group()
                ColunaTipo.Visible = False
                Agrupamento = Agrupamento + 1
                If chkPlanodeContas1.Checked = true and chkPlanodeContas2.Checked = True then
                    ColunaPlanodeContas.Visible = True
                    ColunaPlanodeContas.GroupIndex = Agrupamento
                    ColunaPlanodeContas.Group()
                    ColunaPlanodeContas.Visible = False
                    Agrupamento = Agrupamento + 1
                Else
                    ColunaPlanodeContas.Visible = False
                End If
            End If
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            Application.DoEvents
            DimensionaTela = True
        Catch ex As Exception
             ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro (ex.Message, True)
             ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro (ex.Message)
        Finally 
            ' Runs whether or not grouping succeeded, so the cursor is always reset here.
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Both chart-of-accounts boxes use the same handler logic: they regroup with Plano_Um_Dois =
    ''' True, and the nesting depends on both boxes' current state.
    ''' </summary>
    Private Sub chkPlanodeContas1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlanodeContas1.CheckedChanged
        Try
            If DimensionaTela(True) = False then
                Exit sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkPlanodeContas2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlanodeContas2.CheckedChanged
        Try
            If DimensionaTela(True) = False then
                Exit sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioBalancete()
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

        End Try
    End Sub

    ''' <summary>
    ''' Each export first refuses an empty GridView2 with a message. It then hands off with a
    ''' default folder, file name and file-type filter.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ' Excel export receives the GridControl, while the HTML and TXT exports receive the
            ' GridView.
            Call ExportaRelatoriosExcel(GridControl2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosBalancete.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosBalancete.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosBalancete.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            ClickGridMarcado()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes the current MarcarTodos value into the Marcar cell of every GridView5 data row, then
    ''' flips the flag and the caption for the next click. For example, with MarcarTodos = True, all
    ''' rows are marked, the button reads "Desmarca Todas", and the next click unmarks them.
    ''' </summary>
    Private Sub ClickGridMarcado()
        Try
            For Lin As Integer = 0 To GridView5.DataRowCount - 1 Step +1
                GridView5.SetRowCellValue(Lin, "Marcar", MarcarTodos)
            Next
            If MarcarTodos = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                MarcarTodos = True
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
