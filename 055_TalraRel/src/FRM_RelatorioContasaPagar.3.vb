' Sets up the accounts-payable report grid and exports it. Toggling chkControle swaps the filter
' inputs between a control-number range and a date range, then calls ConfiguraColunas.
' ConfiguraColunas unbinds the grid and rebuilds the grouping levels and column order from the
' current licence and filter check boxes. The three export handlers write the same grid to Excel,
' HTML or text under one file name. That name is built from the Armazena* strings the form keeps,
' and export runs only when the view has rows.
Partial Public Class FRM_RelatorioContasaPagar
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Declarações "
#End Region

#Region " Controles "
    ''' <summary>
    ''' These grid columns get their on-screen order and visibility from ConfiguraColunas, not from
    ''' their designer positions.
    ''' </summary>
    Friend WithEvents Col_NControle As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents Col_Compensado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Vencimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Credor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_ValorTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Documento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_DtEmissao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_ValorPgto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_DtPgto As DevExpress.XtraGrid.Columns.GridColumn
#End Region


    ''' <summary>
    ''' Runs ConfiguraColunas before touching the check boxes, so the layout it builds uses
    ''' ChkAtrasadas as it stood before this handler clears it.
    ''' </summary>
    Private Sub chkControle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkControle.CheckedChanged
        Try
            ConfiguraColunas()
            If chkControle.Checked = True Then
                ' Number-range mode excludes the overdue filter.
                ChkAtrasadas.Checked = False
                ' Both range boxes are emptied on each toggle, so values typed in one mode never
                ' carry into a query in the other mode.
                txtNumeroFim.Text = ""
                txtNumeroFim.Visible = True
                txtNumeroInicio.Text = ""
                txtNumeroInicio.Visible = True
                txtDataFim.Visible = False
                txtDataInicio.Visible = False
                ' Tab order is reassigned so the pair of inputs now visible is reached first, from
                ' start to end.
                txtNumeroInicio.TabIndex = 0
                txtNumeroFim.TabIndex = 1
                txtNumeroInicio.Focus()
            Else
                txtNumeroFim.Text = ""
                txtNumeroFim.Visible = False
                txtNumeroInicio.Text = ""
                txtNumeroInicio.Visible = False
                txtDataFim.Visible = True
                txtDataInicio.Visible = True
                txtDataInicio.TabIndex = 0
                txtDataFim.TabIndex = 1
                txtDataInicio.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

    'Deixa Orientação dos Parametros do Relatorio!
    Private Sub ConfiguraColunas()
        ' The wait indicator is shown and DoEvents is called so it paints before the grid work
        ' blocks the UI thread.
        Try
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' The grid is unbound and its grouping cleared first, so the group levels and indexes
            ' below start from zero each time.
            GridControl2.DataSource = Nothing
            GridView2.ClearGrouping()
            Dim I, C As Integer
            I = 0
            C = 0
            '1ª COLUNA A SER EXIBIDA
            If FuncoesDados.Licenca_Multilojas = True Then
                ' A column is shown, grouped and hidden again, so it works as a group header
                ' without being a data column. With the multi-store licence, the levels are Loja
                ' 0, Plano1 1 and Plano2 2; otherwise Plano1 is 0 and Plano2 is 1.
                Col_Loja.Visible = True
                Col_Loja.GroupIndex = I
                Col_Loja.Group()
                Col_Loja.Visible = False
                I = I + 1
            Else
                Col_Loja.Visible = False
            End If

            '2ª COLUNA A SER EXIBIDA
            Col_Plano1.Visible = True
            Col_Plano1.GroupIndex = I
            Col_Plano1.Group()
            Col_Plano1.Visible = False
            I = I + 1

            '3ª COLUNA A SER EXIBIDA
            Col_Plano2.Visible = True
            Col_Plano2.GroupIndex = I
            Col_Plano2.Group()
            Col_Plano2.Visible = False
            I = I + 1

            '4ª COLUNA A SER EXIBIDA
            Col_Compensado.VisibleIndex = C
            C = C + 1

            Col_Vencimento.VisibleIndex = C
            C = C + 1

            Col_NControle.VisibleIndex = C
            C = C + 1

            Col_Credor.VisibleIndex = C
            C = C + 1

            Col_ValorTotal.VisibleIndex = C
            C = C + 1

            Col_Documento.VisibleIndex = C
            C = C + 1

            Col_DtEmissao.VisibleIndex = C
            C = C + 1

            'Não traz as colunas ValorPgto e DtPgto se o filtro Abertas ou Atrasadas estiverem selecionados!
            If chkAbertas.Checked = True Or ChkAtrasadas.Checked = True Then
                Col_ValorPgto.Visible = False
            Else
                Col_ValorPgto.VisibleIndex = C
                Col_ValorPgto.Visible = True
                C = C + 1
            End If

            If chkAbertas.Checked = True Or ChkAtrasadas.Checked = True Then
                Col_DtPgto.Visible = False
            Else
                Col_DtPgto.VisibleIndex = C
                Col_DtPgto.Visible = True
                C = C + 1
            End If

            Col_Historico.VisibleIndex = C
            C = C + 1

            ' The three deletion columns follow Historico only when excluded records are
            ' requested. For example, they take 10, 11 and 12 when the payment columns are shown.
            If chkExcluidas.Checked = True Then
                Col_DataDelete.Visible = True
                Col_DataDelete.VisibleIndex = C
                C = C + 1

                Col_OperadorDelete.Visible = True
                Col_OperadorDelete.VisibleIndex = C
                C = C + 1

                Col_MotivoDelete.Visible = True
                Col_MotivoDelete.VisibleIndex = C
                C = C + 1
            Else
                Col_DataDelete.Visible = False
                Col_OperadorDelete.Visible = False
                Col_MotivoDelete.Visible = False
            End If

            ' Keeps the grouped columns out of the data rows even though the grouping uses them.
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            Application.DoEvents()
        Catch ex As Exception
            ' The error is both shown to the user and logged.
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs on success and on error, so the indicator and cursor are always restored.
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Exports only when the view has data rows; otherwise it warns "Lista sem dados". The file
    ''' name joins the stored filter texts with spaces removed and " - " dropped from the date text,
    ''' so "A - B" becomes "AB".
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTContasPagar" & Replace(ArmazenaTextoAtrasado, " ", "") & Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same file name as the Excel export but takes the view rather than the control.
    ''' </summary>
    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTContasPagar" & Replace(ArmazenaTextoAtrasado, " ", "") & Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same name rule as the other exports, with a .txt extension and two extra arguments
    ''' passed to the text exporter.
    ''' </summary>
    Private Sub PbMenuExportaTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTContasPagar" & Replace(ArmazenaTextoAtrasado, " ", "") & Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
