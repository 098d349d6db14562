' Rebuilds the column layout and grouping of a report grid (GridControl1 shown through GridView2)
' and exports that grid's rows to Excel, HTML or plain-text files. AjustaColunas wipes the view's
' columns, grouping and data source, then adds a fixed set of columns plus optional "Loja", "CX",
' "Período" and "Operador" columns. Each grouped column takes the next group level in the order it
' is added. The three checkbox handlers all call AjustaColunas, so the layout follows the current
' state of every checkbox and not just the one that changed. The export handlers write a file only
' when GridView2 holds data rows, and a right-click on GridView5 toggles all of its groups using
' the shared ExpandeLoja flag.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Partial Public Class FRM_Relatorio_Sangrias
    Inherits DevExpress.XtraEditors.XtraForm

    ' P/ Exportacao

    Private Sub AjustaColunas(ByVal Controle As Object, ByVal [View] As Object)

        ' Controle and View are declared As Object, so every member call on them is late-bound and
        ' resolved only at run time. A wrong member or a wrong argument type raises an exception
        ' that the Catch below reports in a message box.
        Try

            Dim GridColumn1 As GridColumn
            Dim GroupIndex As Integer

            Me.Cursor = Cursors.Default
            FuncoesDados.FrmEvento()
            ' Columns and grouping are cleared before anything is added, so repeated calls rebuild
            ' the layout from scratch instead of stacking duplicate columns each time a checkbox
            ' changes.
            [View].Columns.Clear()
            [View].ClearGrouping()
            ' BeginUpdate holds back redrawing while columns change and is paired with EndUpdate
            ' in the Finally block. The data source is set to Nothing and is not rebound here, so
            ' after a layout change the grid shows no rows until data is assigned again.
            Controle.BeginUpdate()
            Controle.DataSource = Nothing

            ' GroupIndex is the next free group level. Example: with Licenca_Multilojas on,
            ' ChkCaixa and ChkOperador checked and ChkPeriodo off, Loja gets 0, Data 1, CX 2 and
            ' Operador 3.
            GroupIndex = 0

            ' The Loja column is only created under Licenca_Multilojas. When it exists it becomes
            ' the outermost group, ahead of Data.
            If Licenca_Multilojas Then
                [View].OptionsView.ShowGroupPanel = True
                GridColumn1 = [View].Columns.Add
                GridColumn1.FieldName = "Loja"
                GridColumn1.Name = "ColLoja"
                GridColumn1.Caption = "Loja"
                GridColumn1.AppearanceCell.Options.UseTextOptions = True
                GridColumn1.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridColumn1.AppearanceHeader.Options.UseTextOptions = True
                GridColumn1.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                GridColumn1.OptionsColumn.ReadOnly = True
                GridColumn1.OptionsColumn.AllowEdit = False
                GridColumn1.DisplayFormat.FormatString = Nullo
                GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                GridColumn1.OptionsColumn.AllowSort = DefaultBoolean.True
                GridColumn1.OptionsColumn.AllowMove = True
                GridColumn1.OptionsColumn.AllowFocus = False
                GridColumn1.Visible = True
                GridColumn1.Width = 80
                ' Setting GroupIndex and then calling Group() places the column in the grouping at
                ' the level taken from the counter. The counter is then advanced for the next
                ' grouped column.
                GridColumn1.GroupIndex = GroupIndex
                GroupIndex = GroupIndex + 1
                GridColumn1.Group()
            End If

            ' Data is always grouped: at level 0 without the Loja column and at level 1 with it.
            ' The "d" format shows it as a short date.
            GridColumn1 = [View].Columns.Add()
            GridColumn1.FieldName = "Data"
            GridColumn1.Name = "ColData"
            GridColumn1.Caption = "Data"
            GridColumn1.AppearanceCell.Options.UseTextOptions = True
            GridColumn1.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
            GridColumn1.AppearanceHeader.Options.UseTextOptions = True
            GridColumn1.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
            GridColumn1.OptionsColumn.ReadOnly = True
            GridColumn1.OptionsColumn.AllowEdit = False
            GridColumn1.DisplayFormat.FormatString = "d"
            GridColumn1.DisplayFormat.FormatType = FormatType.DateTime
            GridColumn1.OptionsColumn.AllowSort = DefaultBoolean.True
            GridColumn1.OptionsColumn.AllowMove = True
            GridColumn1.OptionsColumn.AllowFocus = False
            GridColumn1.Visible = True
            GridColumn1.Width = 150
            GridColumn1.GroupIndex = GroupIndex
            GroupIndex = GroupIndex + 1
            GridColumn1.Group()

            ' AUTO, Cupom, Motivo and Valor are plain display columns with no GroupIndex, so they
            ' stay as ordinary columns inside the groups.
            GridColumn1 = [View].Columns.Add()
            GridColumn1.FieldName = "Automatico"
            GridColumn1.Name = "ColAutomatico"
            GridColumn1.Caption = "AUTO"
            GridColumn1.AppearanceCell.Options.UseTextOptions = True
            GridColumn1.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            GridColumn1.AppearanceHeader.Options.UseTextOptions = True
            GridColumn1.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
            GridColumn1.OptionsColumn.ReadOnly = True
            GridColumn1.OptionsColumn.AllowEdit = False
            GridColumn1.DisplayFormat.FormatString = Nullo
            GridColumn1.DisplayFormat.FormatType = FormatType.None
            GridColumn1.OptionsColumn.AllowSort = DefaultBoolean.True
            GridColumn1.OptionsColumn.AllowMove = True
            GridColumn1.OptionsColumn.AllowFocus = False
            GridColumn1.Visible = True
            GridColumn1.Width = 40

            GridColumn1 = [View].Columns.Add()
            ' FieldName must match the source column name exactly, including the "º" and the
            ' space, or the column shows no values.
            GridColumn1.FieldName = "Nº Cupom"
            GridColumn1.Name = "ColN_Cupom"
            GridColumn1.Caption = "Cupom"
            GridColumn1.AppearanceCell.Options.UseTextOptions = True
            GridColumn1.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
            GridColumn1.AppearanceHeader.Options.UseTextOptions = True
            GridColumn1.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
            GridColumn1.OptionsColumn.ReadOnly = True
            GridColumn1.OptionsColumn.AllowEdit = False
            GridColumn1.DisplayFormat.FormatString = Nullo
            GridColumn1.DisplayFormat.FormatType = FormatType.None
            GridColumn1.OptionsColumn.AllowSort = DefaultBoolean.True
            GridColumn1.OptionsColumn.AllowMove = True
            GridColumn1.OptionsColumn.AllowFocus = False
            GridColumn1.Visible = True
            GridColumn1.Width = 70

            GridColumn1 = [View].Columns.Add()
            ' The data field is "Credor" but the header reads "Motivo". Any change to the source
            ' column must keep this FieldName in step.
            GridColumn1.FieldName = "Credor"
            GridColumn1.Name = "ColMotivo"
            GridColumn1.Caption = "Motivo"
            GridColumn1.AppearanceCell.Options.UseTextOptions = True
            GridColumn1.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
            GridColumn1.AppearanceHeader.Options.UseTextOptions = True
            GridColumn1.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
            GridColumn1.OptionsColumn.ReadOnly = True
            GridColumn1.OptionsColumn.AllowEdit = False
            GridColumn1.DisplayFormat.FormatString = Nullo
            GridColumn1.DisplayFormat.FormatType = FormatType.None
            GridColumn1.OptionsColumn.AllowSort = DefaultBoolean.True
            GridColumn1.OptionsColumn.AllowMove = True
            GridColumn1.OptionsColumn.AllowFocus = False
            GridColumn1.Visible = True
            GridColumn1.Width = 200

            GridColumn1 = [View].Columns.Add()
            GridColumn1.FieldName = "Valor Total"
            GridColumn1.Name = "ColValor"
            GridColumn1.Caption = "Valor"
            GridColumn1.AppearanceCell.Options.UseTextOptions = True
            GridColumn1.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            GridColumn1.AppearanceHeader.Options.UseTextOptions = True
            GridColumn1.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
            GridColumn1.OptionsColumn.ReadOnly = True
            GridColumn1.OptionsColumn.AllowEdit = False
            GridColumn1.DisplayFormat.FormatType = FormatType.Numeric
            GridColumn1.DisplayFormat.FormatString = "n2"
            GridColumn1.OptionsColumn.AllowSort = DefaultBoolean.True
            GridColumn1.OptionsColumn.AllowMove = True
            GridColumn1.OptionsColumn.AllowFocus = False
            ' The column summary adds up every "Valor Total" value and shows the result with two
            ' decimals, matching the "n2" cell format.
            GridColumn1.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            GridColumn1.SummaryItem.DisplayFormat = "{0:n2}"
            GridColumn1.Visible = True
            GridColumn1.Width = 80

            ' Each optional branch turns on ShowGroupPanel. When none of them run, the panel keeps
            ' whatever value it already had, except that the Loja branch also sets it. Name and
            ' caption are taken from the field name, giving "ColCX" and "CX".
            If ChkCaixa.Checked Then
                [View].OptionsView.ShowGroupPanel = True
                GridColumn1 = [View].Columns.Add
                GridColumn1.FieldName = "CX"
                GridColumn1.Name = "Col" + GridColumn1.FieldName
                GridColumn1.Caption = GridColumn1.FieldName
                GridColumn1.AppearanceCell.Options.UseTextOptions = True
                GridColumn1.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridColumn1.AppearanceHeader.Options.UseTextOptions = True
                GridColumn1.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                GridColumn1.OptionsColumn.ReadOnly = True
                GridColumn1.OptionsColumn.AllowEdit = False
                GridColumn1.DisplayFormat.FormatType = FormatType.None
                GridColumn1.OptionsColumn.AllowSort = DefaultBoolean.True
                GridColumn1.OptionsColumn.AllowMove = True
                GridColumn1.OptionsColumn.AllowFocus = False
                GridColumn1.Visible = True
                GridColumn1.Width = 150
                GridColumn1.GroupIndex = GroupIndex
                GroupIndex = GroupIndex + 1
                GridColumn1.Group()
            End If

            ' The Período column is added hidden but still grouped, so its values appear only in
            ' the group rows and not as a cell column.
            If ChkPeriodo.Checked Then
                [View].OptionsView.ShowGroupPanel = True
                GridColumn1 = [View].Columns.Add
                GridColumn1.FieldName = "Período"
                GridColumn1.Name = "Col" + GridColumn1.FieldName
                GridColumn1.Caption = GridColumn1.FieldName
                GridColumn1.AppearanceCell.Options.UseTextOptions = True
                GridColumn1.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridColumn1.AppearanceHeader.Options.UseTextOptions = True
                GridColumn1.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                GridColumn1.OptionsColumn.ReadOnly = True
                GridColumn1.OptionsColumn.AllowEdit = False
                GridColumn1.DisplayFormat.FormatType = FormatType.None
                GridColumn1.OptionsColumn.AllowSort = DefaultBoolean.True
                GridColumn1.OptionsColumn.AllowMove = True
                GridColumn1.OptionsColumn.AllowFocus = False
                GridColumn1.Visible = False
                GridColumn1.Width = 150
                GridColumn1.GroupIndex = GroupIndex
                GroupIndex = GroupIndex + 1
                GridColumn1.Group()
            End If

            ' Operador follows the same pattern as Período: hidden, grouped, and placed at the
            ' next free group level.
            If ChkOperador.Checked Then
                [View].OptionsView.ShowGroupPanel = True
                GridColumn1 = [View].Columns.Add
                GridColumn1.FieldName = "Operador"
                GridColumn1.Name = "Col" + GridColumn1.FieldName
                GridColumn1.Caption = GridColumn1.FieldName
                GridColumn1.AppearanceCell.Options.UseTextOptions = True
                GridColumn1.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridColumn1.AppearanceHeader.Options.UseTextOptions = True
                GridColumn1.AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Near
                GridColumn1.OptionsColumn.ReadOnly = True
                GridColumn1.OptionsColumn.AllowEdit = False
                GridColumn1.DisplayFormat.FormatType = FormatType.None
                GridColumn1.OptionsColumn.AllowSort = DefaultBoolean.True
                GridColumn1.OptionsColumn.AllowMove = True
                GridColumn1.OptionsColumn.AllowFocus = False
                GridColumn1.Visible = False
                GridColumn1.Width = 150
                GridColumn1.GroupIndex = GroupIndex
                GroupIndex = GroupIndex + 1
                GridColumn1.Group()
            End If


        Catch ex As Exception

            ' Any failure while building columns is shown to the user, and the Finally block still
            ' closes the update and resets the cursor.
            MsgBox(ex.Message)

        Finally

            ' Without this EndUpdate the grid would stay locked for redrawing after an exception
            ' thrown between BeginUpdate and here.
            Controle.EndUpdate()
            Me.Cursor = Cursors.Default

        End Try

    End Sub
    ''' <summary>
    ''' AjustaColunas reads all three checkboxes, so any single change rebuilds the grouping for the
    ''' full current selection. The empty Catch keeps handler errors silent, while errors inside
    ''' AjustaColunas are already reported there.
    ''' </summary>
    Private Sub ChkCaixa_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkCaixa.CheckedChanged
        Try

            AjustaColunas(GridControl1, GridView2)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ChkOperador_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkOperador.CheckedChanged
        Try

            AjustaColunas(GridControl1, GridView2)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same rebuild as the other two checkbox handlers, wired to ChkPeriodo.
    ''' </summary>
    Private Sub ChkPeriodo_CheckedChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPeriodo.CheckedChanged
        Try

            AjustaColunas(GridControl1, GridView2)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Only the right button acts. ExpandeLoja remembers the last action, so successive
    ''' right-clicks alternate between collapsing and expanding every group in GridView5. The first
    ''' click collapses if ExpandeLoja starts True and expands if it starts False.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try

            If e.Button = MouseButtons.Right Then
                If ExpandeLoja Then
                    GridView5.CollapseAllGroups()
                    ExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandeLoja = True
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Excel export receives the GridControl1 control, while the HTML and text exports receive
    ''' the GridView2 view.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try

            ' DataRowCount counts data rows only, not group rows. A grid with no rows, including
            ' one just cleared by AjustaColunas, shows the warning instead of exporting.
            If GridView2.DataRowCount <> 0 Then

                ' The suggested file name is built by concatenating "RelatorioSangria",
                ' ExportaData, ExportaLoja and the extension. The folder and the file-type filter
                ' are passed separately.
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioSangria" + ExportaData + ExportaLoja + ".xls", "Arquivos Excel (*.xls)|*.xls")

            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try

            ' Same empty-grid guard as the Excel export, checked on GridView2.
            If GridView2.DataRowCount <> 0 Then

                ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioSangria" + ExportaData + ExportaLoja + ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click

        Try

            If GridView2.DataRowCount <> 0 Then

                ' Same guard and file naming as the other exports, with two extra arguments passed
                ' to the text exporter.
                ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioSangria" + ExportaData + ExportaLoja + ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If

        Catch ex As Exception
        End Try

    End Sub

End Class
