' Event handlers for a report form with DevExpress grids. They keep the main grid's groups
' expanded and mark negative monthly footer totals with the shared footerApp appearance. A middle
' click toggles the store grid's groups, tracked by the ExpandirLojas flag. Linked date-filter
' checkboxes are kept consistent, and the main grid is regrouped when the account-plan options
' change, clearing its data through ClearDataSourceGrade first. Every handler except
' DimensionaTela swallows exceptions silently.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Presentation
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class FRM_RelatorioBalancete
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Windows Form Designer generated code "

#End Region


    ''' <summary>
    ''' Runs after any grouping change, so newly built group rows always open expanded rather than
    ''' collapsed.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the twelve month columns are checked. The footer summary text is parsed with
    ''' CDblMister, and a total below zero, such as -150, gets footerApp applied. Zero or positive
    ''' totals, and every other column, keep the default look. Parse failures are ignored.
    ''' </summary>
    Private Sub GridView2_CustomDrawFooterCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView2.CustomDrawFooterCell
        Try
            Select Case e.Column.FieldName
                Case "Jan", "Fev", "Mar", "Abr", "Mai", "Jun", "Jul", "Ago", "Set", "Out", "Nov", "Dez"
                    If FuncoesDados.UsarCLS.CDblMister(e.Column.SummaryText) < 0 Then
                        DevExpress.Utils.AppearanceHelper.Apply(e.Appearance, footerApp)
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Only the middle button acts, and a click on GridControlLojas works on GridView5.
    ''' ExpandirLojas records what this handler last did, so each middle click alternates between
    ''' collapsing and expanding every group.
    ''' </summary>
    Private Sub GridControlLojas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridControlLojas.MouseDown
        Try
            If e.Button = MouseButtons.Middle Then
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
    ''' Text longer than four characters is read as a date and replaced by its year alone, so a full
    ''' date becomes a four-digit year. Shorter text, such as a bare year, is left as is. Text CDate
    ''' cannot parse raises, which is swallowed, leaving the text unchanged.
    ''' </summary>
    Private Sub txtDataInicio_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Len(txtDataInicio.Text) > 4 Then
                txtDataInicio.Text = CStr(Year(CDate(txtDataInicio.Text)))
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any flip of this option empties the grid's data, so the report has to be filled again.
    ''' </summary>
    Private Sub chkSangria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSangria.CheckedChanged
        Try
            ClearDataSourceGrade()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The four expense-date checkboxes act like a radio group. Checking one clears the other
    ''' three, while unchecking one leaves all four unchecked.
    ''' </summary>
    Private Sub chkdtEmissaoDespesas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdtEmissaoDespesas.CheckedChanged
        Try
            If chkdtEmissaoDespesas.Checked = True Then
                chkdtRegistroDespesas.Checked = False
                chkdtPagamentoDespesas.Checked = False
                chkdtVencimentoDespesas.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkdtRegistroDespesas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdtRegistroDespesas.CheckedChanged
        Try
            If chkdtRegistroDespesas.Checked = True Then
                chkdtEmissaoDespesas.Checked = False
                chkdtPagamentoDespesas.Checked = False
                chkdtVencimentoDespesas.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkdtVencimentoDespesas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdtVencimentoDespesas.CheckedChanged
        Try
            If chkdtVencimentoDespesas.Checked = True Then
                chkdtEmissaoDespesas.Checked = False
                chkdtPagamentoDespesas.Checked = False
                chkdtRegistroDespesas.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkdtPagamentoDespesas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdtPagamentoDespesas.CheckedChanged
        Try
            If chkdtPagamentoDespesas.Checked = True Then
                chkdtEmissaoDespesas.Checked = False
                chkdtVencimentoDespesas.Checked = False
                chkdtRegistroDespesas.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The two revenue-date boxes are always opposite. Checking Vencimento clears Caixa, and
    ''' Caixa's handler then sets Vencimento to True. Because Vencimento is already True, no further
    ''' event fires and the chain stops.
    ''' </summary>
    Private Sub ChkDtVencimentoReceita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDtVencimentoReceita.CheckedChanged
        Try
            If ChkDtVencimentoReceita.Checked = True Then
                ChkDtCaixaReceita.Checked = False
            Else
                ChkDtCaixaReceita.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the Vencimento handler, so unchecking either box checks the other.
    ''' </summary>
    Private Sub ChkDtCaixaReceita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDtCaixaReceita.CheckedChanged
        Try
            If ChkDtCaixaReceita.Checked = True Then
                ChkDtVencimentoReceita.Checked = False
            Else
                ChkDtVencimentoReceita.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only if every step completes. With True, grouping is rebuilt from scratch:
    ''' ColunaTipo goes at level 0, and ColunaPlanodeContas goes at level 1 only when both plan
    ''' checkboxes are ticked. With just one ticked, the grid is grouped by ColunaTipo alone. Errors
    ''' are shown and logged, and the cursor is reset either way.
    ''' </summary>
    Private Function DimensionaTela(ByVal Plano_Um_Dois As Boolean) As Boolean
        Try
            DimensionaTela = False
            ClearDataSourceGrade()
            Application.DoEvents()
            If Plano_Um_Dois = True Then
                GridView2.ClearGrouping()
                ' Holds the group level that the next grouped column takes.
                Dim intIdGroup As Integer = 0
                ColunaTipo.Visible = True
                ColunaTipo.GroupIndex = intIdGroup
                ColunaTipo.Group()
                ColunaTipo.Visible = False
                intIdGroup += 1
                If chkPlanodeContas1.Checked = True And chkPlanodeContas2.Checked = True Then
                    ColunaPlanodeContas.Visible = True
                    ColunaPlanodeContas.GroupIndex = intIdGroup
                    ColunaPlanodeContas.Group()
                    ColunaPlanodeContas.Visible = False
                    intIdGroup += 1
                Else
                    ColunaPlanodeContas.Visible = False
                End If
            End If
            ' Grouped columns are hidden from the data rows because their values already appear in
            ' the group headers.
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            Application.DoEvents()
            DimensionaTela = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Both account-plan checkboxes regroup the grid through DimensionaTela.
    ''' </summary>
    Private Sub chkPlanodeContas1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlanodeContas1.CheckedChanged
        Try
            If DimensionaTela(True) = False Then
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkPlanodeContas2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlanodeContas2.CheckedChanged
        Try
            If DimensionaTela(True) = False Then
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
