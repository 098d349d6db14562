' Builds the column layout of a DevExpress discount report grid and handles two small grid
' interactions on the same form. FrmColuna clears the target view's columns and recreates them. It
' always groups by cash date and adds further group levels for caixa, period and operator when
' their check boxes are ticked. Other columns depend on check boxes and on Config flags, and the
' numeric value columns carry two-decimal sum summaries. Column FieldName strings must match the
' field names of the data source bound afterwards, because the grid finds cell values by these
' names. Right-clicking GridView5 toggles all of its groups through the ExpandirLojas flag, and
' the chkMarcado check box writes its state into the Marcar cell of GridView5's data rows.
Imports DevExpress.XtraGrid.Columns
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_RelatorioDescontos
    Inherits DevExpress.XtraEditors.XtraForm

    '''<summary> Função que Formata o grid </summary>
    Private Function FrmColuna(ByVal Controle As Object, ByVal View As Object) As Boolean
        ' Controle and View are typed as Object, so every member access below is late bound and
        ' resolved at run time. Objects without BeginUpdate, EndUpdate, DataSource or Columns
        ' raise an exception, which the Catch block handles. The method returns True after all
        ' columns are built. If any step throws, the message is shown and execution falls out of
        ' the function, which then returns the Boolean default False. Colum is reused for each new
        ' column in turn.
        Dim Colum As GridColumn
        Try
            ' Clearing first lets the method run again after the user changes the check boxes
            ' without piling up duplicate columns.
            View.Columns.Clear()
            ' Suspends repainting of the grid control while columns are rebuilt; the Finally block
            ' pairs it with EndUpdate on both success and failure.
            Controle.BeginUpdate()
            ' Detaches the old data so the rebuilt column set is not shown with stale rows; a new
            ' DataSource has to be assigned afterwards for rows to appear.
            Controle.DataSource = Nothing
            ' Clears grouping on GridView2 specifically, whatever view was passed in as View.
            GridView2.ClearGrouping()
            ' Iniciar holds the next free group level. Each grouped column takes its current value
            ' and then increments it, so levels stay consecutive whichever check boxes are ticked.
            Dim Iniciar As Integer = 0

            ' Columns.Add with no arguments creates a new column, appends it to the view and
            ' returns it, so the lines that follow configure it in place.
            Colum = View.Columns.Add
            Colum.FieldName = "Data Caixa"
            Colum.Name = "ColDataCaixa"
            Colum.Caption = "Data Caixa"
            Colum.AppearanceCell.Options.UseTextOptions = True
            Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            Colum.AppearanceHeader.Options.UseTextOptions = True
            Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            ' Every column here is read-only, unfocusable and not editable, which makes the grid
            ' display-only. AllowSort False stops users from sorting by clicking headers, while
            ' filtering stays available.
            Colum.OptionsColumn.ReadOnly = True
            Colum.OptionsColumn.AllowFocus = False
            Colum.OptionsColumn.AllowEdit = False
            Colum.OptionsFilter.AllowFilter = True
            Colum.OptionsFilter.AllowAutoFilter = True
            Colum.OptionsColumn.AllowSort = False
            Colum.OptionsColumn.AllowMove = True
            ' "d" is the short-date standard format, so only the date part of the cash date is
            ' displayed.
            Colum.DisplayFormat.FormatString = "d"
            Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Colum.Visible = True
            Colum.Width = 150
            ' Cash date always takes group level 0, the outermost. For example, with Caixa
            ' unticked and Período and Operador ticked, the levels become Data Caixa 0, Período 1
            ' and Operador 2.
            Colum.GroupIndex = Iniciar
            Iniciar = Iniciar + 1
            Colum.Group()


            ' Each optional grouping block also turns on the group panel. When none of the three
            ' is ticked, ShowGroupPanel keeps whatever value it already had.
            If ChkCaixa.Checked = True Then
                View.OptionsView.ShowGroupPanel = True


                Colum = View.Columns.Add
                Colum.FieldName = "Caixa"
                Colum.Name = "Col" & Colum.FieldName
                Colum.Caption = Colum.FieldName
                Colum.AppearanceCell.Options.UseTextOptions = True
                Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.AppearanceHeader.Options.UseTextOptions = True
                Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.OptionsColumn.ReadOnly = True
                Colum.OptionsColumn.AllowFocus = False
                Colum.OptionsColumn.AllowEdit = False
                Colum.OptionsFilter.AllowFilter = True
                Colum.OptionsFilter.AllowAutoFilter = True
                Colum.OptionsColumn.AllowSort = False
                Colum.OptionsColumn.AllowMove = True
                Colum.DisplayFormat.FormatString = ""
                ' With FormatType None, the caixa value is shown as the data source supplies it,
                ' without date or number formatting.
                Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                Colum.Visible = True
                Colum.Width = 150
                Colum.GroupIndex = Iniciar
                Iniciar = Iniciar + 1
                Colum.Group()
            End If

            If ChkPeriodo.Checked = True Then
                View.OptionsView.ShowGroupPanel = True

                Colum = View.Columns.Add
                Colum.FieldName = "Período"
                Colum.Name = "Col" & Colum.FieldName
                Colum.Caption = Colum.FieldName
                Colum.AppearanceCell.Options.UseTextOptions = True
                Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.AppearanceHeader.Options.UseTextOptions = True
                Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.OptionsColumn.ReadOnly = True
                Colum.OptionsColumn.AllowFocus = False
                Colum.OptionsColumn.AllowEdit = False
                Colum.OptionsFilter.AllowFilter = True
                Colum.OptionsFilter.AllowAutoFilter = True
                Colum.OptionsColumn.AllowSort = False
                Colum.OptionsColumn.AllowMove = True
                Colum.DisplayFormat.FormatString = ""
                Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                ' Hidden as an ordinary column but still given a group level, so rows nest by
                ' period without a separate period column in the row area.
                Colum.Visible = False
                Colum.Width = 150
                Colum.GroupIndex = Iniciar
                Iniciar = Iniciar + 1
                Colum.Group()
            End If

            ' Operator grouping follows the same pattern as period: it takes the next free level
            ' after any caixa and period levels and is hidden as a plain column.
            If ChkOperador.Checked = True Then
                View.OptionsView.ShowGroupPanel = True

                Colum = View.Columns.Add
                Colum.FieldName = "Operador"
                Colum.Name = "Col" & Colum.FieldName
                Colum.Caption = Colum.FieldName
                Colum.AppearanceCell.Options.UseTextOptions = True
                Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.AppearanceHeader.Options.UseTextOptions = True
                Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.OptionsColumn.ReadOnly = True
                Colum.OptionsColumn.AllowFocus = False
                Colum.OptionsColumn.AllowEdit = False
                Colum.OptionsFilter.AllowFilter = True
                Colum.OptionsFilter.AllowAutoFilter = True
                Colum.OptionsColumn.AllowSort = False
                Colum.OptionsColumn.AllowMove = True
                Colum.DisplayFormat.FormatString = ""
                Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                Colum.Visible = False
                Colum.Width = 150
                Colum.GroupIndex = Iniciar
                Iniciar = Iniciar + 1
                Colum.Group()
            End If

            ' Coupon number is a plain, ungrouped column. Its Count summary reports how many rows
            ' there are rather than adding up the coupon numbers.
            If ChkCupom.Checked = True Then
                Colum = View.Columns.Add
                Colum.FieldName = "Nº Cupom"
                Colum.Name = "ColCUPOM"
                Colum.Caption = "Nº Cupom"
                Colum.AppearanceCell.Options.UseTextOptions = True
                Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.AppearanceHeader.Options.UseTextOptions = True
                Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.OptionsColumn.ReadOnly = True
                Colum.OptionsColumn.AllowFocus = False
                Colum.OptionsColumn.AllowEdit = False
                Colum.OptionsFilter.AllowFilter = True
                Colum.OptionsFilter.AllowAutoFilter = True
                Colum.OptionsColumn.AllowSort = False
                Colum.OptionsColumn.AllowMove = True
                Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Colum.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
                Colum.Visible = True
                Colum.Width = 150
            End If

            ' Motivo is added unconditionally and is wider than the other columns.
            Colum = View.Columns.Add
            Colum.FieldName = "Motivo"
            Colum.Name = "ColMotivo"
            Colum.Caption = "Motivo"
            Colum.AppearanceCell.Options.UseTextOptions = True
            Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            Colum.AppearanceHeader.Options.UseTextOptions = True
            Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            Colum.OptionsColumn.ReadOnly = True
            Colum.OptionsColumn.AllowFocus = False
            Colum.OptionsColumn.AllowEdit = False
            Colum.OptionsFilter.AllowFilter = True
            Colum.OptionsFilter.AllowAutoFilter = True
            Colum.OptionsColumn.AllowSort = False
            Colum.OptionsColumn.AllowMove = True
            Colum.DisplayFormat.FormatString = ""
            Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Colum.Visible = True
            Colum.Width = 350


            ' Validator code is listed only when its check box is ticked and is never grouped.
            If chkValidador.Checked = True Then
                Colum = View.Columns.Add
                Colum.FieldName = "Código Validador"
                Colum.Name = "ColValidador"
                Colum.Caption = "Validador"
                Colum.AppearanceCell.Options.UseTextOptions = True
                Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.AppearanceHeader.Options.UseTextOptions = True
                Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.OptionsColumn.ReadOnly = True
                Colum.OptionsColumn.AllowFocus = False
                Colum.OptionsColumn.AllowEdit = False
                Colum.OptionsFilter.AllowFilter = True
                Colum.OptionsFilter.AllowAutoFilter = True
                Colum.OptionsColumn.AllowSort = False
                Colum.OptionsColumn.AllowMove = True
                Colum.DisplayFormat.FormatString = ""
                Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                Colum.Visible = True
                Colum.Width = 150
            End If


            ' Each Config flag named Nao_Usar leaves out its column when True. With all four flags
            ' False, the Balcão, Cartão, Mesa and Entrega columns are all added, in that order.
            If (Not Config.Config_Controle_Nao_Usar_Balcao) Then
                Colum = View.Columns.Add
                Colum.FieldName = "BALCÃO"
                Colum.Name = "ColBALCAO"
                Colum.Caption = "BALCAO"
                Colum.AppearanceCell.Options.UseTextOptions = True
                ' Value cells are right aligned while headers stay left aligned, so numbers line
                ' up by their last digit.
                Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Colum.AppearanceHeader.Options.UseTextOptions = True
                Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.OptionsColumn.ReadOnly = True
                Colum.OptionsColumn.AllowFocus = False
                Colum.OptionsColumn.AllowEdit = False
                Colum.OptionsFilter.AllowFilter = True
                Colum.OptionsFilter.AllowAutoFilter = True
                Colum.OptionsColumn.AllowSort = False
                Colum.OptionsColumn.AllowMove = True
                Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                ' "{0:n2}" shows two decimals with group separators in the current culture. For
                ' example, 1234.5 shows as 1.234,50 under Brazilian Portuguese settings or as
                ' 1,234.50 under US English.
                Colum.DisplayFormat.FormatString = "{0:n2}"
                ' The Sum summary totals this column over the rows it covers and displays the
                ' result in the same two-decimal format as the cells.
                Colum.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                Colum.SummaryItem.DisplayFormat = "{0:n2}"
                Colum.Visible = True
                Colum.Width = 100
            End If


            If (Not Config.Config_Controle_Nao_Usar_Cartao) Then
                Colum = View.Columns.Add
                Colum.FieldName = "CARTÃO"
                Colum.Name = "ColCARTAO"
                Colum.Caption = "CARTAO"
                Colum.AppearanceCell.Options.UseTextOptions = True
                Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Colum.AppearanceHeader.Options.UseTextOptions = True
                Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.OptionsColumn.ReadOnly = True
                Colum.OptionsColumn.AllowFocus = False
                Colum.OptionsColumn.AllowEdit = False
                Colum.OptionsFilter.AllowFilter = True
                Colum.OptionsFilter.AllowAutoFilter = True
                Colum.OptionsColumn.AllowSort = False
                Colum.OptionsColumn.AllowMove = True
                Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Colum.DisplayFormat.FormatString = "{0:n2}"
                Colum.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                Colum.SummaryItem.DisplayFormat = "{0:n2}"
                Colum.Visible = True
                Colum.Width = 100
            End If

            ' Mesa follows the same numeric, right-aligned, summed layout as the other channel
            ' columns.
            If (Not Config.Config_Controle_Nao_Usar_Mesas) Then
                Colum = View.Columns.Add
                Colum.FieldName = "MESA"
                Colum.Name = "ColMESA"
                Colum.Caption = Colum.FieldName
                Colum.AppearanceCell.Options.UseTextOptions = True
                Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Colum.AppearanceHeader.Options.UseTextOptions = True
                Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.OptionsColumn.ReadOnly = True
                Colum.OptionsColumn.AllowFocus = False
                Colum.OptionsColumn.AllowEdit = False
                Colum.OptionsFilter.AllowFilter = True
                Colum.OptionsFilter.AllowAutoFilter = True
                Colum.OptionsColumn.AllowSort = False
                Colum.OptionsColumn.AllowMove = True
                Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Colum.DisplayFormat.FormatString = "{0:n2}"
                Colum.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                Colum.SummaryItem.DisplayFormat = "{0:n2}"
                Colum.Visible = True
                Colum.Width = 100
            End If


            If (Not Config.Config_Controle_Nao_Usar_Delivery) Then
                Colum = View.Columns.Add
                Colum.FieldName = "ENTREGA"
                Colum.Name = "ColENTREGA"
                Colum.Caption = Colum.FieldName
                Colum.AppearanceCell.Options.UseTextOptions = True
                Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Colum.AppearanceHeader.Options.UseTextOptions = True
                Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Colum.OptionsColumn.ReadOnly = True
                Colum.OptionsColumn.AllowFocus = False
                Colum.OptionsColumn.AllowEdit = False
                Colum.OptionsFilter.AllowFilter = True
                Colum.OptionsFilter.AllowAutoFilter = True
                Colum.OptionsColumn.AllowSort = False
                Colum.OptionsColumn.AllowMove = True
                Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Colum.DisplayFormat.FormatString = "{0:n2}"
                Colum.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                Colum.SummaryItem.DisplayFormat = "{0:n2}"
                Colum.Visible = True
                Colum.Width = 100
            End If

            ' Contingência, NFE, Pedido Venda and Total are added unconditionally after the
            ' optional channel columns, so they always close the column order with Total last.
            Colum = View.Columns.Add
            Colum.FieldName = "CONTINGÊNCIA"
            Colum.Name = "ColCONTINGENCIA"
            Colum.Caption = "CONTINGENCIA"
            Colum.AppearanceCell.Options.UseTextOptions = True
            Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Colum.AppearanceHeader.Options.UseTextOptions = True
            Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            Colum.OptionsColumn.ReadOnly = True
            Colum.OptionsColumn.AllowFocus = False
            Colum.OptionsColumn.AllowEdit = False
            Colum.OptionsFilter.AllowFilter = True
            Colum.OptionsFilter.AllowAutoFilter = True
            Colum.OptionsColumn.AllowSort = False
            Colum.OptionsColumn.AllowMove = True
            Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Colum.DisplayFormat.FormatString = "{0:n2}"
            Colum.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            Colum.SummaryItem.DisplayFormat = "{0:n2}"
            Colum.Visible = True
            Colum.Width = 100

            Colum = View.Columns.Add
            Colum.FieldName = "NFE"
            Colum.Name = "ColNFE"
            Colum.Caption = "NFE"
            Colum.AppearanceCell.Options.UseTextOptions = True
            Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Colum.AppearanceHeader.Options.UseTextOptions = True
            Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            Colum.OptionsColumn.ReadOnly = True
            Colum.OptionsColumn.AllowFocus = False
            Colum.OptionsColumn.AllowEdit = False
            Colum.OptionsFilter.AllowFilter = True
            Colum.OptionsFilter.AllowAutoFilter = True
            Colum.OptionsColumn.AllowSort = False
            Colum.OptionsColumn.AllowMove = True
            Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Colum.DisplayFormat.FormatString = "{0:n2}"
            Colum.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            Colum.SummaryItem.DisplayFormat = "{0:n2}"
            Colum.Visible = True
            Colum.Width = 100

            Colum = View.Columns.Add
            Colum.FieldName = "PEDIDOVENDA"
            Colum.Name = "ColPEDIDOVENDA"
            Colum.Caption = "PEDIDO VENDA"
            Colum.AppearanceCell.Options.UseTextOptions = True
            Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Colum.AppearanceHeader.Options.UseTextOptions = True
            Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            Colum.OptionsColumn.ReadOnly = True
            Colum.OptionsColumn.AllowFocus = False
            Colum.OptionsColumn.AllowEdit = False
            Colum.OptionsFilter.AllowFilter = True
            Colum.OptionsFilter.AllowAutoFilter = True
            Colum.OptionsColumn.AllowSort = False
            Colum.OptionsColumn.AllowMove = True
            Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Colum.DisplayFormat.FormatString = "{0:n2}"
            Colum.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            Colum.SummaryItem.DisplayFormat = "{0:n2}"
            Colum.Visible = True
            Colum.Width = 100


            ' The column Name is built from FieldName, giving ColTotal, and the caption repeats
            ' the field name.
            Colum = View.Columns.Add
            Colum.FieldName = "Total"
            Colum.Name = "Col" & Colum.FieldName
            Colum.Caption = Colum.FieldName
            Colum.AppearanceCell.Options.UseTextOptions = True
            Colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Colum.AppearanceHeader.Options.UseTextOptions = True
            Colum.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            Colum.OptionsColumn.ReadOnly = True
            Colum.OptionsColumn.AllowFocus = False
            Colum.OptionsColumn.AllowEdit = False
            Colum.OptionsFilter.AllowFilter = True
            Colum.OptionsFilter.AllowAutoFilter = True
            Colum.OptionsColumn.AllowSort = False
            Colum.OptionsColumn.AllowMove = True
            Colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Colum.DisplayFormat.FormatString = "{0:n2}"
            Colum.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            Colum.SummaryItem.DisplayFormat = "{0:n2}"
            Colum.Visible = True
            Colum.Width = 100


            ' Returning here still runs the Finally block, so EndUpdate is called before the
            ' caller receives True.
            Return True
        Catch ex As Exception
            ' Errors are shown to the user instead of being rethrown; the caller sees only the
            ' False result.
            MsgBox(ex.Message)
        Finally
            ' Restores painting and applies all the queued column changes at once.
            Controle.EndUpdate()
        End Try

    End Function

    ''' <summary>
    ''' A right click toggles every group of GridView5 at once, not only the group under the
    ''' pointer.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' Other mouse buttons are ignored, so normal left-click selection is unaffected.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' ExpandirLojas alternates the action. When True, the next right click collapses
                ' all groups and sets it False; when False, it expands them and sets it True. Any
                ' exception is swallowed silently.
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
    ''' Passes the check box state on to CampoClique, which ticks or unticks every row of GridView5.
    ''' Exceptions are ignored, leaving the rows as they were.
    ''' </summary>
    Private Sub chkMarcado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMarcado.CheckedChanged
        Try
            ' The cast treats chkMarcado as a Windows Forms CheckBox in order to read its Checked
            ' value.
            If CType(chkMarcado, Windows.Forms.CheckBox).Checked = True Then
                Me.CampoClique(True)
            Else
                Me.CampoClique(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes Value into the Marcar cell of each data row of GridView5, which lets a single check
    ''' box tick or untick all rows at once.
    ''' </summary>
    Private Sub CampoClique(ByVal Value As Boolean)
        Try
            Dim Ct As Integer
            ' DataRowCount counts data rows only, not group rows, and data row handles start at 0.
            ' A view with 3 rows therefore gets handles 0, 1 and 2. With no rows, the loop runs
            ' from 0 to -1 and does nothing.
            For Ct = 0 To (GridView5.DataRowCount - 1)
                ' If a write throws partway through, earlier rows keep the new value and the rest
                ' stay unchanged, because the error is swallowed.
                GridView5.SetRowCellValue(Ct, "Marcar", Value)
            Next
        Catch ex As Exception

        End Try
    End Sub

End Class
