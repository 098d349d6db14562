' Rebuilds the column layout of a report grid and lets the user toggle the groups of GridView5
' with a right click. AjustaColunas clears the target view and then adds columns in a fixed order:
' optional hidden grouping columns (Loja, Caixa, Período, Operador), an always-visible Data Caixa
' column, one summed amount column for each of BALCÃO, CARTÃO, MESA and ENTREGA that its
' configuration flag allows, and an always-present Total. Which grouping columns appear depends on
' the check boxes. Whether group sums are added depends on those check boxes and on how many rows
' of GridView5 are marked. The form-level ExpandirLojas flag carries the expand state between
' right clicks. AjustaColunas clears the data source without assigning a new one, so the caller
' has to bind data after it returns.
Imports System.Data.SqlClient
Imports MisterChefNetEncripta
Imports System.Web.Mail
Imports Microsoft.Win32
Imports System.Management
Imports TalraRel.FuncoesDados

Partial Public Class FRM_RelatorioProdutosSetor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Right clicks alternate between collapsing and expanding every group of GridView5, with
    ''' ExpandirLojas remembering the last action. When the flag is True the next right click
    ''' collapses and sets it False, and the click after that expands again. Left and middle clicks
    ''' do nothing here.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown

        ' Exceptions are swallowed silently. Because each flag assignment follows its grid call, a
        ' call that throws leaves ExpandirLojas unflipped, so the next right click retries the
        ' same action.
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


    ''' <summary>
    ''' Controle and View are late-bound Objects. At run time Controle must expose BeginUpdate,
    ''' EndUpdate and DataSource, and View must expose Columns, or the call fails into the Catch
    ''' below.
    ''' </summary>
    Private Sub AjustaColunas(ByVal Controle As Object, ByVal View As Object, ByVal SelecaoWhere As String)

        Dim col As DevExpress.XtraGrid.Columns.GridColumn
        Dim UpdateIniciado As Boolean = False

        Try

            ' An empty selection aborts before the update lock is taken. UpdateIniciado is still
            ' False, so the Finally skips EndUpdate, and the current columns and data stay on
            ' screen unchanged.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' Stays 0 when chkLoja is hidden. In that case only the Caixa, Operador and Período
            ' check boxes can turn on group sums further down.
            Dim TotalMarcados As Integer = 0

            If chkLoja.Visible = True Then
                Dim J As Integer
                For J = 0 To GridView5.DataRowCount - 1
                    ' Compares display text to the exact string "Checked", so the count depends on
                    ' how the Marcar column renders its value. For example, five rows with two
                    ' shown as Checked give TotalMarcados = 2.
                    If GridView5.GetRowCellDisplayText(J, "Marcar") = "Checked" Then TotalMarcados += 1
                Next
            End If

            ' The old columns are removed before BeginUpdate, so this clear runs outside the
            ' update lock.
            View.Columns.Clear()

            Controle.BeginUpdate()
            ' The flag is set right after BeginUpdate so that every later exit, including
            ' exceptions, ends the lock exactly once.
            UpdateIniciado = True
            ' Unbinding before adding columns keeps old rows from being laid out against the new
            ' column set. Nothing in this method binds new data.
            Controle.DataSource = Nothing
            ' Clearing GridView2's grouping lets the GroupIndex values assigned below start from
            ' level 0.
            GridView2.ClearGrouping()

            ' Each checked grouping column takes the next level in the order Loja, Caixa, Período,
            ' Operador. For example, with chkLoja and ChkOperador checked, Loja gets GroupIndex 0
            ' and Operador gets 1, so Operador groups nest inside each Loja group.
            Dim IndexGroupBy As Integer = 0

            If chkLoja.Checked = True Then

                col = View.Columns.Add()
                col.FieldName = "Loja"
                col.Name = "ColLoja"
                col.Caption = "Loja"
                col.AppearanceHeader.Options.UseTextOptions = True
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                col.AppearanceCell.Options.UseTextOptions = True
                col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                col.OptionsColumn.AllowEdit = False
                col.OptionsColumn.AllowFocus = False
                col.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
                col.OptionsColumn.AllowMove = True
                col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                col.OptionsColumn.ReadOnly = True
                col.DisplayFormat.FormatString = ""
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                col.Width = 150
                col.GroupIndex = IndexGroupBy
                col.Group()
                ' The column is hidden from the cell area, so its values appear only through the
                ' group rows it creates.
                col.Visible = False

                ' The level is advanced only when a grouping column is actually added, so
                ' unchecked options leave no gaps in the levels.
                IndexGroupBy += 1
            End If

            ' Data Caixa is always added and is the first visible column. It cannot be grouped and
            ' uses the short date pattern "d".
            col = View.Columns.Add()
            col.FieldName = "Data Caixa"
            col.Name = "ColData Caixa"
            col.Caption = "Data Caixa"
            col.AppearanceHeader.Options.UseTextOptions = True
            col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            col.AppearanceCell.Options.UseTextOptions = True
            col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            col.OptionsColumn.AllowEdit = False
            col.OptionsColumn.AllowFocus = False
            col.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
            col.OptionsColumn.AllowMove = True
            col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            col.OptionsColumn.ReadOnly = True
            col.DisplayFormat.FormatString = "d"
            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            col.Width = 150
            col.Visible = True


            ' Same pattern as Loja: a hidden column grouped at the next free level.
            If ChkCaixa.Checked = True Then

                col = View.Columns.Add()
                col.FieldName = "Caixa"
                col.Name = "Col" & col.FieldName
                col.Caption = col.FieldName
                col.AppearanceHeader.Options.UseTextOptions = True
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                col.AppearanceCell.Options.UseTextOptions = True
                col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                col.OptionsColumn.AllowEdit = False
                col.OptionsColumn.AllowFocus = False
                col.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
                col.OptionsColumn.AllowMove = True
                col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                col.OptionsColumn.ReadOnly = True
                col.DisplayFormat.FormatString = ""
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                col.Width = 150
                col.GroupIndex = IndexGroupBy
                col.Group()
                col.Visible = False

                IndexGroupBy += 1
            End If

            If ChkPeriodo.Checked = True Then

                col = View.Columns.Add()
                col.FieldName = "Período"
                col.Name = "Col" & col.FieldName
                col.Caption = col.FieldName
                col.AppearanceHeader.Options.UseTextOptions = True
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                col.AppearanceCell.Options.UseTextOptions = True
                col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                col.OptionsColumn.AllowEdit = False
                col.OptionsColumn.AllowFocus = False
                col.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
                col.OptionsColumn.AllowMove = True
                col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                col.OptionsColumn.ReadOnly = True
                col.DisplayFormat.FormatString = ""
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                col.Width = 150
                col.GroupIndex = IndexGroupBy
                col.Group()
                col.Visible = False

                IndexGroupBy += 1

            End If

            If ChkOperador.Checked = True Then

                col = View.Columns.Add()
                col.FieldName = "Operador"
                col.Name = "Col" & col.FieldName
                col.Caption = col.FieldName
                col.AppearanceHeader.Options.UseTextOptions = True
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                col.AppearanceCell.Options.UseTextOptions = True
                col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                col.OptionsColumn.AllowEdit = False
                col.OptionsColumn.AllowFocus = False
                col.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
                col.OptionsColumn.AllowMove = True
                col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                col.OptionsColumn.ReadOnly = True
                col.DisplayFormat.FormatString = ""
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                col.Width = 150
                col.GroupIndex = IndexGroupBy
                col.Group()
                col.Visible = False

                IndexGroupBy += 1

            End If


            ' Each channel column appears only when its Nao_Usar flag is False. Its cells are
            ' right-aligned with two decimals, and the footer shows the column sum in the same
            ' format.
            If UsarCLS.Config_Controle_Nao_Usar_Balcao = False Then
                col = View.Columns.Add()
                col.FieldName = "BALCÃO"
                col.Name = "ColBALCÃO"
                col.Caption = col.FieldName
                col.AppearanceHeader.Options.UseTextOptions = True
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                col.AppearanceCell.Options.UseTextOptions = True
                col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                col.OptionsColumn.AllowEdit = False
                col.OptionsColumn.AllowFocus = False
                col.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
                col.OptionsColumn.AllowMove = True
                col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                col.OptionsColumn.ReadOnly = True
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                col.DisplayFormat.FormatString = "{0:n2}"
                col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                col.SummaryItem.DisplayFormat = "{0:n2}"
                col.Visible = True
                col.Width = 150
            End If

            ' The same rule applies to CARTÃO, gated by Config_Controle_Nao_Usar_Cartao.
            If UsarCLS.Config_Controle_Nao_Usar_Cartao = False Then
                col = View.Columns.Add()
                col.FieldName = "CARTÃO"
                col.Name = "ColCARTÃO"
                col.Caption = col.FieldName
                col.AppearanceHeader.Options.UseTextOptions = True
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                col.AppearanceCell.Options.UseTextOptions = True
                col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                col.OptionsColumn.AllowEdit = False
                col.OptionsColumn.AllowFocus = False
                col.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
                col.OptionsColumn.AllowMove = True
                col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                col.OptionsColumn.ReadOnly = True
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                col.DisplayFormat.FormatString = "{0:n2}"
                col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                col.SummaryItem.DisplayFormat = "{0:n2}"
                col.Visible = True
                col.Width = 150
            End If

            ' The same rule applies to MESA, gated by Config_Controle_Nao_Usar_Mesas.
            If UsarCLS.Config_Controle_Nao_Usar_Mesas = False Then
                col = View.Columns.Add()
                col.FieldName = "MESA"
                col.Name = "ColMESA"
                col.Caption = col.FieldName
                col.AppearanceHeader.Options.UseTextOptions = True
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                col.AppearanceCell.Options.UseTextOptions = True
                col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                col.OptionsColumn.AllowEdit = False
                col.OptionsColumn.AllowFocus = False
                col.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
                col.OptionsColumn.AllowMove = True
                col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                col.OptionsColumn.ReadOnly = True
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                col.DisplayFormat.FormatString = "{0:n2}"
                col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                col.SummaryItem.DisplayFormat = "{0:n2}"
                col.Visible = True
                col.Width = 150
            End If

            ' The same rule applies to ENTREGA, gated by Config_Controle_Nao_Usar_Delivery.
            If UsarCLS.Config_Controle_Nao_Usar_Delivery = False Then
                col = View.Columns.Add()
                col.FieldName = "ENTREGA"
                col.Name = "ColENTREGA"
                col.Caption = col.FieldName
                col.AppearanceHeader.Options.UseTextOptions = True
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                col.AppearanceCell.Options.UseTextOptions = True
                col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                col.OptionsColumn.AllowEdit = False
                col.OptionsColumn.AllowFocus = False
                col.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
                col.OptionsColumn.AllowMove = True
                col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                col.OptionsColumn.ReadOnly = True
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                col.DisplayFormat.FormatString = "{0:n2}"
                col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                col.SummaryItem.DisplayFormat = "{0:n2}"
                col.Visible = True
                col.Width = 150
            End If

            'colunas calculadas
            col = View.Columns.Add()
            ' Total is added regardless of the channel flags and always sits last. Its footer sum
            ' uses two decimals.
            col.FieldName = "Total"
            col.Name = "Col" & col.FieldName
            col.Caption = col.FieldName
            col.AppearanceHeader.Options.UseTextOptions = True
            col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            col.AppearanceCell.Options.UseTextOptions = True
            col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            col.OptionsColumn.AllowEdit = False
            col.OptionsColumn.AllowFocus = False
            col.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
            col.OptionsColumn.AllowMove = True
            col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            col.OptionsColumn.ReadOnly = True
            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            col.DisplayFormat.FormatString = "{0:n2}"
            col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            col.SummaryItem.DisplayFormat = "{0:n2}"
            col.Visible = True
            col.Width = 150

            ' Group summaries are emptied on every rebuild, so repeated calls do not stack
            ' duplicate sums.
            GridView2.GroupSummary.Clear()
            ' Group sums are added when more than one row is marked or any of the other three
            ' groupings is on. For example, TotalMarcados = 1 with no other box checked leaves
            ' only the footer sums. TotalMarcados = 2 adds per-group sums.
            If TotalMarcados > 1 Or ChkCaixa.Checked = True Or ChkOperador.Checked = True Or ChkPeriodo.Checked = True Then

                ' The five sums are registered by field name whatever the configuration flags
                ' decided above. Each one is bound to the GridView2 column of that name.
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "BALCÃO", GridView2.Columns("BALCÃO"), "{0:n2}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "CARTÃO", GridView2.Columns("CARTÃO"), "{0:n2}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "MESA", GridView2.Columns("MESA"), "{0:n2}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "ENTREGA", GridView2.Columns("ENTREGA"), "{0:n2}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Total", GridView2.Columns("Total"), "{0:n2}")

            End If

        Catch ex As Exception

            ' The error is shown first and then logged. The layout may be left partly built,
            ' because the columns were cleared before the failure.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally

            ' This runs on every exit after the update lock was taken, so the grid always
            ' resumes painting.
            If UpdateIniciado Then Controle.EndUpdate()

        End Try

    End Sub

End Class
