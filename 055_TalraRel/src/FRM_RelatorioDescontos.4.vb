' Builds the column layout of a discounts report grid and handles that form's print, export,
' row-marking and group-toggling events. FrmColuna clears GridView2's columns and data source,
' then adds columns one by one according to the report checkboxes and the UsarCLS configuration
' flags. The date and the optional cashier, period and operator columns become nested group levels
' in that order. Any change to the report checkboxes rebuilds the layout. The export handlers
' refuse to run on an empty list and hand the grid to FuncoesDados.
Imports TalraRel.FuncoesDados
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.Utils
Partial Public Class FRM_RelatorioDescontos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funções"
    ''' <summary>
    ''' Rebuilds the columns of View inside a BeginUpdate/EndUpdate pair on Controle. It returns
    ''' True on success. On an exception it shows the message, and the Function ends without a
    ''' Return, so it yields False, the Boolean default. Both parameters are typed Object, so every
    ''' member call on them is late-bound and is resolved only at run time.
    ''' </summary>
    Private Function FrmColuna(ByVal Controle As Object, ByVal View As Object) As Boolean
        Try
            Dim Coluna As GridColumn
            ' Conta is the next free group level. Each grouped column takes its value and then
            ' increments it, so levels follow the order in which the columns are added.
            Dim Conta As Integer = 0
            ' Existing columns are removed first, so repeated calls never stack duplicate columns.
            View.Columns.Clear()
            Controle.BeginUpdate()
            ' Detaching the data source leaves the grid with no rows after a rebuild, until a
            ' source is assigned again.
            Controle.DataSource = Nothing
            ' Old grouping is cleared on GridView2 before the new group columns are added, so
            ' stale group levels do not survive a rebuild.
            GridView2.ClearGrouping()
            Coluna = View.Columns.Add
            ' FieldName must match a column name in the bound data, accents and spaces included.
            ' Otherwise the column stays empty.
            Coluna.FieldName = "Data Caixa"
            Coluna.Name = "ColDataCaixa"
            Coluna.Caption = "Data Caixa"
            Coluna.AppearanceCell.Options.UseTextOptions = True
            Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
            Coluna.AppearanceHeader.Options.UseTextOptions = True
            Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
            Coluna.OptionsColumn.ReadOnly = True
            Coluna.OptionsColumn.AllowFocus = False
            Coluna.OptionsColumn.AllowEdit = False
            Coluna.OptionsFilter.AllowFilter = True
            Coluna.OptionsFilter.AllowAutoFilter = True
            Coluna.OptionsColumn.AllowSort = DefaultBoolean.True
            Coluna.OptionsColumn.AllowMove = True
            ' Format "d" with DateTime type shows only the short date of the cashier date, in the
            ' current culture.
            Coluna.DisplayFormat.FormatString = "d"
            Coluna.DisplayFormat.FormatType = FormatType.DateTime
            Coluna.Visible = True
            Coluna.Width = 150
            ' The cashier date column is always added first and always grouped, so it is always
            ' the outermost group level 0.
            Coluna.GroupIndex = Conta : Conta += 1
            Coluna.Group()

            ' Each optional group column turns the group panel on. When none is checked,
            ' ShowGroupPanel keeps whatever value it already had.
            If ChkCaixa.Checked = True Then
                View.OptionsView.ShowGroupPanel = True
                Coluna = View.Columns.Add
                Coluna.FieldName = "Caixa"
                ' Name is built from FieldName, giving for example "ColCaixa". For the period
                ' column it gives "ColPeríodo", with the accent kept.
                Coluna.Name = "Col" & Coluna.FieldName
                Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = True
                Coluna.OptionsFilter.AllowAutoFilter = True
                Coluna.OptionsColumn.AllowSort = DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.DisplayFormat.FormatString = ""
                Coluna.DisplayFormat.FormatType = FormatType.None
                Coluna.Visible = True
                Coluna.Width = 150
                Coluna.GroupIndex = Conta : Conta += 1
                Coluna.Group()
            End If
            If ChkPeriodo.Checked = True Then
                View.OptionsView.ShowGroupPanel = True
                Coluna = View.Columns.Add
                Coluna.FieldName = "Período"
                Coluna.Name = "Col" & Coluna.FieldName
                Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = True
                Coluna.OptionsFilter.AllowAutoFilter = True
                Coluna.OptionsColumn.AllowSort = DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.DisplayFormat.FormatString = ""
                Coluna.DisplayFormat.FormatType = FormatType.None
                ' The period column is grouped but hidden, so its values show through the grouping
                ' and not as a data cell column.
                Coluna.Visible = False
                Coluna.Width = 150
                ' Example: with Caixa unchecked and Período and Operador checked, the levels are
                ' Data Caixa 0, Período 1 and Operador 2.
                Coluna.GroupIndex = Conta : Conta += 1
                Coluna.Group()
            End If
            If ChkOperador.Checked = True Then
                View.OptionsView.ShowGroupPanel = True
                Coluna = View.Columns.Add
                Coluna.FieldName = "Operador"
                Coluna.Name = "Col" & Coluna.FieldName
                Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = True
                Coluna.OptionsFilter.AllowAutoFilter = True
                Coluna.OptionsColumn.AllowSort = DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.DisplayFormat.FormatString = ""
                Coluna.DisplayFormat.FormatType = FormatType.None
                Coluna.Visible = False
                Coluna.Width = 150
                Coluna.GroupIndex = Conta : Conta += 1
                Coluna.Group()
            End If

            ' The coupon number column is not grouped. Its summary counts rows instead of adding
            ' the numbers.
            If ChkCupom.Checked Then
                Coluna = View.Columns.Add
                Coluna.FieldName = "Nº Cupom"
                Coluna.Name = "ColCUPOM"
                Coluna.Caption = "Nº Cupom"
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = True
                Coluna.OptionsFilter.AllowAutoFilter = True
                Coluna.OptionsColumn.AllowSort = DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.DisplayFormat.FormatType = FormatType.Numeric
                Coluna.SummaryItem.SummaryType = SummaryItemType.Count
                Coluna.Visible = True
                Coluna.Width = 150
            End If
            ' The reason column is always present and is the widest column, at 350.
            Coluna = View.Columns.Add
            Coluna.FieldName = "Motivo"
            Coluna.Name = "ColMotivo"
            Coluna.Caption = "Motivo"
            Coluna.AppearanceCell.Options.UseTextOptions = True
            Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
            Coluna.AppearanceHeader.Options.UseTextOptions = True
            Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
            Coluna.OptionsColumn.ReadOnly = True
            Coluna.OptionsColumn.AllowFocus = False
            Coluna.OptionsColumn.AllowEdit = False
            Coluna.OptionsFilter.AllowFilter = True
            Coluna.OptionsFilter.AllowAutoFilter = True
            Coluna.OptionsColumn.AllowSort = DefaultBoolean.True
            Coluna.OptionsColumn.AllowMove = True
            Coluna.DisplayFormat.FormatString = ""
            Coluna.DisplayFormat.FormatType = FormatType.DateTime
            Coluna.Visible = True
            Coluna.Width = 350

            ' The validator column appears only when chkValidador is checked, and it is captioned
            ' "Validador" even though its field is "Código Validador".
            If chkValidador.Checked Then
                Coluna = View.Columns.Add
                Coluna.FieldName = "Código Validador"
                Coluna.Name = "ColValidador"
                Coluna.Caption = "Validador"
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = True
                Coluna.OptionsFilter.AllowAutoFilter = True
                Coluna.OptionsColumn.AllowSort = DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.DisplayFormat.FormatString = ""
                Coluna.DisplayFormat.FormatType = FormatType.DateTime
                Coluna.Visible = True
                Coluna.Width = 150
            End If

            ' The BALCÃO, CARTÃO, MESA and ENTREGA columns each appear only when the matching
            ' "Nao_Usar" configuration flag is False. They share one layout: right-aligned cells,
            ' two-decimal display and a Sum summary.
            If UsarCLS.Config_Controle_Nao_Usar_Balcao = False Then
                Coluna = View.Columns.Add
                Coluna.FieldName = "BALCÃO"
                Coluna.Name = "ColBALCAO"
                Coluna.Caption = "BALCAO"
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = True
                Coluna.OptionsFilter.AllowAutoFilter = True
                Coluna.OptionsColumn.AllowSort = DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.DisplayFormat.FormatType = FormatType.Numeric
                ' "{0:n2}" shows two decimals with group separators in the current culture. For
                ' example, 1234.5 is shown as 1,234.50 under an en-US culture.
                Coluna.DisplayFormat.FormatString = "{0:n2}"
                Coluna.SummaryItem.SummaryType = SummaryItemType.Sum
                Coluna.SummaryItem.DisplayFormat = "{0:n2}"
                Coluna.Visible = True
                Coluna.Width = 100
            End If

            If UsarCLS.Config_Controle_Nao_Usar_Cartao = False Then
                Coluna = View.Columns.Add
                Coluna.FieldName = "CARTÃO"
                Coluna.Name = "ColCARTAO"
                Coluna.Caption = "CARTAO"
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = True
                Coluna.OptionsFilter.AllowAutoFilter = True
                Coluna.OptionsColumn.AllowSort = DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.DisplayFormat.FormatType = FormatType.Numeric
                Coluna.DisplayFormat.FormatString = "{0:n2}"
                Coluna.SummaryItem.SummaryType = SummaryItemType.Sum
                Coluna.SummaryItem.DisplayFormat = "{0:n2}"
                Coluna.Visible = True
                Coluna.Width = 100
            End If

            If UsarCLS.Config_Controle_Nao_Usar_Mesas = False Then
                Coluna = View.Columns.Add
                Coluna.FieldName = "MESA"
                Coluna.Name = "ColMESA"
                Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = True
                Coluna.OptionsFilter.AllowAutoFilter = True
                Coluna.OptionsColumn.AllowSort = DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.DisplayFormat.FormatType = FormatType.Numeric
                Coluna.DisplayFormat.FormatString = "{0:n2}"
                Coluna.SummaryItem.SummaryType = SummaryItemType.Sum
                Coluna.SummaryItem.DisplayFormat = "{0:n2}"
                Coluna.Visible = True
                Coluna.Width = 100
            End If

            If UsarCLS.Config_Controle_Nao_Usar_Delivery = False Then
                Coluna = View.Columns.Add
                Coluna.FieldName = "ENTREGA"
                Coluna.Name = "ColENTREGA"
                Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = True
                Coluna.OptionsFilter.AllowAutoFilter = True
                Coluna.OptionsColumn.AllowSort = DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.DisplayFormat.FormatType = FormatType.Numeric
                Coluna.DisplayFormat.FormatString = "{0:n2}"
                Coluna.SummaryItem.SummaryType = SummaryItemType.Sum
                Coluna.SummaryItem.DisplayFormat = "{0:n2}"
                Coluna.Visible = True
                Coluna.Width = 100
            End If

            ' The Total column is always added last, so it stays the rightmost column whatever
            ' optional columns come before it.
            Coluna = View.Columns.Add
            Coluna.FieldName = "Total"
            Coluna.Name = "Col" & Coluna.FieldName
            Coluna.Caption = Coluna.FieldName
            Coluna.AppearanceCell.Options.UseTextOptions = True
            Coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            Coluna.AppearanceHeader.Options.UseTextOptions = True
            Coluna.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
            Coluna.OptionsColumn.ReadOnly = True
            Coluna.OptionsColumn.AllowFocus = False
            Coluna.OptionsColumn.AllowEdit = False
            Coluna.OptionsFilter.AllowFilter = True
            Coluna.OptionsFilter.AllowAutoFilter = True
            Coluna.OptionsColumn.AllowSort = DefaultBoolean.True
            Coluna.OptionsColumn.AllowMove = True
            Coluna.DisplayFormat.FormatType = FormatType.Numeric
            Coluna.DisplayFormat.FormatString = "{0:n2}"
            Coluna.SummaryItem.SummaryType = SummaryItemType.Sum
            Coluna.SummaryItem.DisplayFormat = "{0:n2}"
            Coluna.Visible = True
            Coluna.Width = 100

            ' Reached only when every column was added without an exception.
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' EndUpdate is in Finally, so the grid leaves update mode even when a step above
            ' throws.
            Controle.EndUpdate()
        End Try
    End Function

#End Region

#Region "Eventos"
    ''' <summary>
    ''' A right-click anywhere on GridView5 toggles between collapsing and expanding all of its
    ''' groups. Other buttons are ignored.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' ExpandirLojas records the last toggle. When it is True the next right-click
                ' collapses, otherwise it expands, and each click flips it.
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
    ''' Any exception raised while printing is swallowed without a message.
    ''' </summary>
    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            FrmImprime()
        Catch EX As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuExportaExcel.Click
        Try

            ' DataRowCount counts data rows only and not group rows, so an empty result is caught
            ' even with grouping active.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' The Excel export receives the GridControl, while the HTML and TXT exports receive
            ' GridView2. Each passes a default folder, file name and file dialog filter.
            FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioDescontos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuExportaHTML.Click
        Try

            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioDescontos.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuExportaTXT.Click
        Try

            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' The TXT export passes two extra arguments, an empty string and True. Their meaning
            ' lies in FuncoesDados.
            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioDescontos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The checkbox state is copied to every data row's "Marcar" cell through CampoClique.
    ''' </summary>
    Private Sub chkMarcado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMarcado.CheckedChanged
        Try
            If chkMarcado.Checked Then
                CampoClique(True)
            Else
                CampoClique(False)
            End If
        Catch EX As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Writes Value into the "Marcar" cell of each data row of GridView5. Data row handles run from
    ''' 0 to DataRowCount - 1, so with no rows the loop does not run.
    ''' </summary>
    Private Sub CampoClique(ByVal Value As Boolean)
        Try
            For X As Integer = 0 To GridView5.DataRowCount - 1
                ' Any exception, for example when no "Marcar" column exists, is swallowed and
                ' stops the loop at that row.
                GridView5.SetRowCellValue(X, "Marcar", Value)
            Next
        Catch EX As Exception

        End Try
    End Sub


    ''' <summary>
    ''' One handler serves six checkboxes, and any of them changing rebuilds the whole column
    ''' layout. The False result of a failed rebuild is ignored here, because FrmColuna has already
    ''' shown the error.
    ''' </summary>
    Private Sub chkValidador_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkCaixa.CheckedChanged, ChkOperador.CheckedChanged, ChkPeriodo.CheckedChanged, ChkCortesias.CheckedChanged, ChkCupom.CheckedChanged, chkValidador.CheckedChanged
        Try
            FrmColuna(GridControl1, GridView2)
        Catch ex As Exception


        End Try
    End Sub
#End Region


End Class
