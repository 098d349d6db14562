' Shows an auxiliary stock report in a DevExpress grid (GridControl1 with GridView2), beside a
' store-selection grid (GridView5) that is used only under a multi-store license. On load the
' store grid is filled and every store row is unchecked. The filter button then hands off to
' CarregaRelatorio to fill the report. AjustaColunas builds the report columns in a fixed order:
' optional grouping columns for store, group and subgroup, then product columns, one numeric
' column per row of the stock register, and a closing total column. Print and the three export
' commands refuse to run when the report grid has no rows, and they share the export date and
' store fields to name files and title the printout.
Imports System.ComponentModel

Imports FuncoesDados.UsarCLS

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid

Public Class FRM_Relatorio_Estoque_Auxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Value that the next MarcandoGradeLoja call writes into every store row's Marcar cell.
    ''' MarcandoGradeLoja flips it right afterwards, so it always holds the state that the next
    ''' "mark all" click will apply.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store grid's groups are expanded. It starts True, so the first
    ''' right-click on the store grid collapses them.
    ''' </summary>
    Private ExpandirLojas As Boolean = True

    Private SelecaoLoja As String = ""
    Private SelecaoLojaC As String = ""

    ''' <summary>
    ''' Suffixes appended to every export file name after "RLTEstoqueAuxiliar", and the store one
    ''' also feeds the print title. An unset String concatenates as empty text in VB, so the name
    ''' then reduces to the fixed prefix plus the extension.
    ''' </summary>
    Private ArmazenaDataExporta As String
    Private ArmazenaLojaExporta As String

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region " Carrega Form "
    ''' <summary>
    ''' A False from PageLoad means setup failed and has already been reported, so the form closes
    ''' instead of staying open half-initialised.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets the shared UsarCLS error context (routine, form and program names) before doing any
    ''' work, then loads the store list and resets the marks. It returns True only when every step
    ''' finished; any exception is shown and logged, and the method returns False.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim RetornoPro As Boolean = False

        UsarCLS.RotinaErro = "PageLoad"

        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Estoque Auxiliar"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor

            ' Only multi-store licenses get the store list; otherwise the whole store panel is
            ' hidden.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            ' ArmazenaMarcado is still False here, so this clears every store's Marcar cell and
            ' flips the flag. The button then reads "Marca Todas", and the next click checks all
            ' stores.
            MarcandoGradeLoja()

            Me.Cursor = Cursors.Default
            RetornoPro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' Finally restores the cursor even when an exception skips the earlier reset.
            Me.Cursor = Cursors.Default
        End Try

        Return RetornoPro
    End Function
    Private Sub LimpaTxtTela()
        Try
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Any exception that reaches this handler is discarded without a message.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when at most one store row is checked, including none, and False otherwise.
    ''' Rows are counted by the display text "Checked" of the Marcar cell, so the count depends on
    ''' how the grid renders that column. Example: with two rows checked, QtdeLoja is 2, a warning
    ''' appears, every row is unchecked and the method returns False.
    ''' </summary>
    Private Function VerificaMais1Loja() As Boolean
        Dim RetornoPro As Boolean = False
        Dim QtdeLoja, LinhaSelecionada As Integer

        Try
            QtdeLoja = 0

            For LinhaSelecionada = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellDisplayText(LinhaSelecionada, "Marcar") = "Checked" Then
                    QtdeLoja = QtdeLoja + 1
                End If
            Next LinhaSelecionada

            If CDblMister(QtdeLoja) > 1 Then
                MontaMsgBox("E permitido apenas uma loja por vez !", 2, UsarCLS.paf_nome)
                ' Forcing the flag to False makes the following MarcandoGradeLoja uncheck every
                ' row and reset the button to "Marca Todas", so the user starts the selection
                ' over.
                ArmazenaMarcado = 0
                MarcandoGradeLoja()
                ' Leaving here keeps RetornoPro at False.
                Exit Function
            End If

            RetornoPro = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return RetornoPro
    End Function

#Region " Barra de Menu "
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Escape closes the form through the same path as the close menu item.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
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
#End Region

    ''' <summary>
    ''' Re-expands every group of the report grid whenever its grouping changes, so groups are not
    ''' left collapsed after a regroup.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same behaviour for the store grid, whose groups the right-click handler can later collapse
    ''' or expand all at once.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns False without printing when the report grid has no rows. Otherwise it renders
    ''' GridControl1 through a fresh printing system into a landscape preview, with a header drawn
    ''' by Link_CreatePageHeaderArea and a page-number footer. It disposes both the link and the
    ''' printing system once the modal preview closes.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        Dim RetornoPro As Boolean = False
        UsarCLS.RotinaErro = "PrintRelatorioFRM"

        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                ' Exit Function inside Try still runs Finally, so the cursor reset is not skipped.
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())

            link.Component = GridControl1

            ' TituloRelatorio and Figura are assigned before CreateDocument runs. Example:
            ' ArmazenaLojaExporta "LJ3" gives the title "Estoque Auxiliar Loja:3".
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Estoque Auxiliar"
            Else
                TituloRelatorio = "Estoque Auxiliar" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim PageFooter As New DevExpress.XtraPrinting.PageFooterArea()
            ' "[Page #]" and "[Pages #]" are placeholders that the printing system replaces with
            ' the current page number and the page count.
            PageFooter.Content.Add("Página [Page #] of [Pages #]")
            PageFooter.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' The header slot is Nothing because the top area comes from the CreatePageHeaderArea
            ' handler; this object supplies only the footer.
            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooter)

            Figura = PictureBox1.Image
            link.PageHeaderFooter = phf

            link.Margins.Bottom = 70
            link.Margins.Top = 110
            link.Landscape = True
            ' Suppresses the printing system's margins warning, so the preview opens without that
            ' prompt.
            link.PrintingSystem.ShowMarginsWarning = False

            ' The document must be created before the preview. ShowPreviewDialog blocks until the
            ' preview is closed, so the disposal that follows only runs after the user is done
            ' with it.
            link.CreateDocument()
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

            RetornoPro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return RetornoPro
    End Function
    Private Sub FRM_RelatorioFaturamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
        Catch ex As Exception
        End Try
    End Sub

#Region " Loja "
    ''' <summary>
    ''' Each click alternates between checking and unchecking every store, driven by
    ''' ArmazenaMarcado.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Writes the current ArmazenaMarcado into every store row, then flips the flag and sets the
    ''' button caption to the next action. Example: with the flag True, all rows are checked, the
    ''' caption becomes "Desmarca Todas" and the flag becomes False; the next call unchecks all
    ''' rows.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Dim wLinha As Integer

        Try
            For wLinha = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(wLinha, "Marcar", ArmazenaMarcado)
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
#End Region

    ''' <summary>
    ''' A change to either grouping checkbox calls AjustaColunas with Carregar False, which removes
    ''' every column, the grouping and the data source. The report grid stays empty until the report
    ''' is loaded again with the new choice.
    ''' </summary>
    Private Sub chkGrupo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged
        Try
            AjustaColunas(GridControl1, GridView2, SelecaoLojaC, False)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Controle and View are untyped, so each member call on them is late-bound at run time. When
    ''' Carregar is True, grouped columns take GroupIndex from CountGroup in the order store, group,
    ''' subgroup. Example: multi-store with only Grupo checked gives Loja index 0 and Grupo index 1,
    ''' and no Subgrupo column. Field names must match the columns of the data later bound to the
    ''' grid.
    ''' </summary>
    Private Sub AjustaColunas(ByVal Controle As Object, ByVal View As Object, ByVal SelecaoWhere As String, ByVal Carregar As Boolean)
        Dim Tabela As DataSet
        Dim GridColumnVw As DevExpress.XtraGrid.Columns.GridColumn

        Dim n As Integer
        Dim CountGroup As Integer

        Try
            View.Columns.Clear()
            ' BeginUpdate pairs with the EndUpdate in Finally, which also runs on the early Exit
            ' Sub and on errors, so updates never stay suspended.
            Controle.BeginUpdate()
            ' Grouping is cleared on GridView2 directly, whichever view was passed in.
            GridView2.ClearGrouping()

            Controle.DataSource = Nothing

            CountGroup = 0

            ' With Carregar False the call only clears the grid and never queries the database.
            If Carregar = False Then
                Exit Sub
            End If

            ' The store grouping column exists only under a multi-store license, so in
            ' single-store mode Grupo, if checked, takes GroupIndex 0.
            If Licenca_Multilojas = True Then

                View.OptionsView.ShowGroupPanel = True

                GridColumnVw = View.Columns.Add
                GridColumnVw.FieldName = "Loja"
                GridColumnVw.Name = "Col" & GridColumnVw.FieldName
                GridColumnVw.Caption = GridColumnVw.FieldName

                GridColumnVw.AppearanceCell.Options.UseTextOptions = True
                GridColumnVw.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

                GridColumnVw.AppearanceHeader.Options.UseTextOptions = True
                GridColumnVw.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

                GridColumnVw.OptionsColumn.ReadOnly = True
                GridColumnVw.OptionsColumn.AllowFocus = False
                GridColumnVw.OptionsColumn.AllowEdit = False

                GridColumnVw.OptionsFilter.AllowFilter = True
                GridColumnVw.OptionsFilter.AllowAutoFilter = True

                GridColumnVw.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                GridColumnVw.OptionsColumn.AllowMove = True
                GridColumnVw.OptionsColumn.FixedWidth = False

                GridColumnVw.DisplayFormat.FormatString = ""
                GridColumnVw.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None

                GridColumnVw.Visible = True
                GridColumnVw.Width = 150

                GridColumnVw.GroupIndex = CountGroup
                CountGroup = CountGroup + 1
                GridColumnVw.Group()

            End If

            ' Grupo grouping comes before Subgrupo, so subgroups nest inside groups when both
            ' boxes are checked.
            If chkGrupo.Checked = True Then

                View.OptionsView.ShowGroupPanel = True

                GridColumnVw = View.Columns.Add
                GridColumnVw.FieldName = "Grupo"
                GridColumnVw.Name = "Col" & GridColumnVw.FieldName
                GridColumnVw.Caption = GridColumnVw.FieldName

                GridColumnVw.AppearanceCell.Options.UseTextOptions = True
                GridColumnVw.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

                GridColumnVw.AppearanceHeader.Options.UseTextOptions = True
                GridColumnVw.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

                GridColumnVw.OptionsColumn.ReadOnly = True
                GridColumnVw.OptionsColumn.AllowFocus = False
                GridColumnVw.OptionsColumn.AllowEdit = False

                GridColumnVw.OptionsFilter.AllowFilter = True
                GridColumnVw.OptionsFilter.AllowAutoFilter = True

                GridColumnVw.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                GridColumnVw.OptionsColumn.AllowMove = True
                GridColumnVw.OptionsColumn.FixedWidth = False

                GridColumnVw.DisplayFormat.FormatString = ""
                GridColumnVw.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None

                GridColumnVw.Visible = True
                GridColumnVw.Width = 150

                GridColumnVw.GroupIndex = CountGroup
                CountGroup = CountGroup + 1
                GridColumnVw.Group()

            End If

            If chkSubgrupo.Checked = True Then

                View.OptionsView.ShowGroupPanel = True

                GridColumnVw = View.Columns.Add
                GridColumnVw.FieldName = "Subgrupo"
                GridColumnVw.Name = "Col" & GridColumnVw.FieldName
                GridColumnVw.Caption = GridColumnVw.FieldName

                GridColumnVw.AppearanceCell.Options.UseTextOptions = True
                GridColumnVw.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

                GridColumnVw.AppearanceHeader.Options.UseTextOptions = True
                GridColumnVw.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

                GridColumnVw.OptionsColumn.ReadOnly = True
                GridColumnVw.OptionsColumn.AllowFocus = False
                GridColumnVw.OptionsColumn.AllowEdit = False

                GridColumnVw.OptionsFilter.AllowFilter = True
                GridColumnVw.OptionsFilter.AllowAutoFilter = True

                GridColumnVw.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                GridColumnVw.OptionsColumn.AllowMove = True
                GridColumnVw.OptionsColumn.FixedWidth = False

                GridColumnVw.DisplayFormat.FormatString = ""
                GridColumnVw.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None

                GridColumnVw.Visible = True
                GridColumnVw.Width = 150

                GridColumnVw.GroupIndex = CountGroup
                CountGroup = CountGroup + 1
                GridColumnVw.Group()

            End If

            ' Fixed product columns follow the grouping columns, and they are neither filterable
            ' nor grouped.
            GridColumnVw = View.Columns.Add
            GridColumnVw.FieldName = "Código Produto"
            GridColumnVw.Name = "ColCodigo"
            GridColumnVw.Caption = "Codigo"

            GridColumnVw.AppearanceCell.Options.UseTextOptions = True
            GridColumnVw.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            GridColumnVw.AppearanceHeader.Options.UseTextOptions = True
            GridColumnVw.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

            GridColumnVw.OptionsColumn.ReadOnly = True
            GridColumnVw.OptionsColumn.AllowFocus = False
            GridColumnVw.OptionsColumn.AllowEdit = False

            GridColumnVw.OptionsFilter.AllowFilter = False
            GridColumnVw.OptionsFilter.AllowAutoFilter = False

            GridColumnVw.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            GridColumnVw.OptionsColumn.AllowMove = True
            GridColumnVw.OptionsColumn.FixedWidth = False

            GridColumnVw.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
            GridColumnVw.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None

            GridColumnVw.Visible = True
            GridColumnVw.Width = 100

            GridColumnVw = View.Columns.Add
            GridColumnVw.FieldName = "Nome Produto"
            GridColumnVw.Name = "ColProduto"
            GridColumnVw.Caption = "Produto"

            GridColumnVw.AppearanceCell.Options.UseTextOptions = True
            GridColumnVw.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            GridColumnVw.AppearanceHeader.Options.UseTextOptions = True
            GridColumnVw.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

            GridColumnVw.OptionsColumn.ReadOnly = True
            GridColumnVw.OptionsColumn.AllowFocus = False
            GridColumnVw.OptionsColumn.AllowEdit = False

            GridColumnVw.OptionsFilter.AllowFilter = False
            GridColumnVw.OptionsFilter.AllowAutoFilter = False

            GridColumnVw.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            GridColumnVw.OptionsColumn.AllowMove = True
            GridColumnVw.OptionsColumn.FixedWidth = False

            GridColumnVw.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
            ' This is the only column in the method with a summary: a count of rows shown as
            ' "Total de Itens".
            GridColumnVw.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            GridColumnVw.SummaryItem.DisplayFormat = "Total de Itens: {0:n0}"

            GridColumnVw.Visible = True
            GridColumnVw.Width = 100

            GridColumnVw = View.Columns.Add
            GridColumnVw.FieldName = "Unidade"
            GridColumnVw.Name = "ColUnidade"
            GridColumnVw.Caption = "Unidade"

            GridColumnVw.AppearanceCell.Options.UseTextOptions = True
            GridColumnVw.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

            GridColumnVw.AppearanceHeader.Options.UseTextOptions = True
            GridColumnVw.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

            GridColumnVw.OptionsColumn.ReadOnly = True
            GridColumnVw.OptionsColumn.AllowFocus = False
            GridColumnVw.OptionsColumn.AllowEdit = False

            GridColumnVw.OptionsFilter.AllowFilter = False
            GridColumnVw.OptionsFilter.AllowAutoFilter = False

            GridColumnVw.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            GridColumnVw.OptionsColumn.AllowMove = True
            GridColumnVw.OptionsColumn.FixedWidth = False

            GridColumnVw.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
            GridColumnVw.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None

            GridColumnVw.Visible = True
            GridColumnVw.Width = 100

            ' PRINCIPAL and every stock column use three decimal places ({0:n3}).
            GridColumnVw = View.Columns.Add
            GridColumnVw.FieldName = "PRINCIPAL"
            GridColumnVw.Name = "ColPrincipal"
            GridColumnVw.Caption = "PRINCIPAL"

            GridColumnVw.AppearanceCell.Options.UseTextOptions = True
            GridColumnVw.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            GridColumnVw.AppearanceHeader.Options.UseTextOptions = True
            GridColumnVw.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

            GridColumnVw.OptionsColumn.ReadOnly = True
            GridColumnVw.OptionsColumn.AllowFocus = False
            GridColumnVw.OptionsColumn.AllowEdit = False

            GridColumnVw.OptionsFilter.AllowFilter = False
            GridColumnVw.OptionsFilter.AllowAutoFilter = False

            GridColumnVw.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            GridColumnVw.OptionsColumn.AllowMove = True
            GridColumnVw.OptionsColumn.FixedWidth = False

            GridColumnVw.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            GridColumnVw.DisplayFormat.FormatString = "{0:n3}"
            GridColumnVw.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None

            GridColumnVw.Visible = True
            GridColumnVw.Width = 150

            ' Adds one column per row of [Estoque Cadastro] that matches SelecaoWhere. The text is
            ' appended after WHERE exactly as given, so it must be a complete condition and may
            ' use the alias E.
            Tabela = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Estoque Cadastro] E WHERE " & SelecaoWhere, TemWEB)

            For n = 0 To Tabela.Tables(0).Rows.Count - 1

                GridColumnVw = View.Columns.Add
                ' The field name is the stock code and the caption is the stock name, so the bound
                ' data must expose one column named after each stock code.
                GridColumnVw.FieldName = Tabela.Tables(0).Rows(n).Item("Código Estoque")
                GridColumnVw.Name = "Col" & GridColumnVw.FieldName
                GridColumnVw.Caption = Tabela.Tables(0).Rows(n).Item("Nome Estoque")

                GridColumnVw.AppearanceCell.Options.UseTextOptions = True
                GridColumnVw.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

                GridColumnVw.AppearanceHeader.Options.UseTextOptions = True
                GridColumnVw.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

                GridColumnVw.OptionsColumn.ReadOnly = True
                GridColumnVw.OptionsColumn.AllowFocus = False
                GridColumnVw.OptionsColumn.AllowEdit = False

                GridColumnVw.OptionsFilter.AllowFilter = False
                GridColumnVw.OptionsFilter.AllowAutoFilter = False

                GridColumnVw.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                GridColumnVw.OptionsColumn.AllowMove = True
                GridColumnVw.OptionsColumn.FixedWidth = False

                GridColumnVw.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                GridColumnVw.DisplayFormat.FormatString = "{0:n3}"
                GridColumnVw.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None

                GridColumnVw.Visible = True
                GridColumnVw.Width = 150

            Next

            ' The total column is always added last, after every stock column.
            GridColumnVw = View.Columns.Add
            GridColumnVw.FieldName = "TOTAL"
            GridColumnVw.Name = "Col" & GridColumnVw.FieldName
            GridColumnVw.Caption = "Total Estoque"

            GridColumnVw.AppearanceCell.Options.UseTextOptions = True
            GridColumnVw.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            GridColumnVw.AppearanceHeader.Options.UseTextOptions = True
            GridColumnVw.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

            GridColumnVw.OptionsColumn.ReadOnly = True
            GridColumnVw.OptionsColumn.AllowFocus = False
            GridColumnVw.OptionsColumn.AllowEdit = False

            GridColumnVw.OptionsFilter.AllowFilter = False
            GridColumnVw.OptionsFilter.AllowAutoFilter = False

            GridColumnVw.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            GridColumnVw.OptionsColumn.AllowMove = True
            GridColumnVw.OptionsColumn.FixedWidth = False

            GridColumnVw.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            GridColumnVw.DisplayFormat.FormatString = "{0:n3}"
            GridColumnVw.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None

            GridColumnVw.Visible = True
            GridColumnVw.Width = 100

        Catch ex As Exception
            ' Errors are shown and logged, and the Finally block still ends the grid update.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Controle.EndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' A right-click anywhere on the store grid toggles all its groups between collapsed and
    ''' expanded. The condition reads as (e.Button = Right) = True.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right = True Then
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

#Region " Exporta "
    ''' <summary>
    ''' Excel export takes GridControl1, while the HTML and TXT exports take GridView2. All three
    ''' use the same default folder and name pattern. Example: suffixes "D1" and "LJ3" give
    ''' RLTEstoqueAuxiliarD1LJ3.xls.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RLTEstoqueAuxiliar" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same empty-grid guard and name pattern as the Excel export, with an .html extension.
    ''' </summary>
    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTEstoqueAuxiliar" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same guard and name pattern again, with a .txt extension and two extra arguments passed to
    ''' the text exporter.
    ''' </summary>
    Private Sub PbMenuExportaTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTEstoqueAuxiliar" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
