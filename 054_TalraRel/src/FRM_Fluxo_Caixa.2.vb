' Builds a cash-flow screen in which the user picks stores and accounts, sees the total balance of
' the ticked accounts, and prints the main grid. On load, PageLoad resets the fields, fills the
' store and account grids and adds red highlighting for rows with a negative Saldo. It then sets
' InicioTela, which RemoveColunasProvisorias needs before it will remove anything. Ticking stores
' rebuilds a set of per-store "Loja" columns plus a trailing "Sugestão" column in GridView2.
' Ticking accounts recomputes txtSaldo through RecalculaLinhas from several grid and button
' events.
Imports DevExpress.XtraSplashScreen
Imports Stimulsoft.Report
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient

Partial Public Class FRM_Fluxo_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaracao de variaveis"

#End Region


#Region "Adjustment"
    ''' <summary>
    ''' Adds one style rule to GridView2 that paints every row whose Saldo is below zero with a
    ''' vertical Tomato-to-IndianRed gradient. Any failure is swallowed, so the grid still loads,
    ''' just without the highlight.
    ''' </summary>
    Private Sub ConditionsAdjustment()
        Try
            Dim formatCondition As New DevExpress.XtraGrid.StyleFormatCondition
            ' The first constructor result is discarded; this condition compares the Saldo column
            ' with 0 using Less, so a row with Saldo -0.01 is painted and a row with 0.00 is not.
            formatCondition = New DevExpress.XtraGrid.StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Less, GridView2.Columns("Saldo"), 0, 0)
            formatCondition.Appearance.BackColor = System.Drawing.Color.Tomato
            formatCondition.Appearance.BackColor2 = System.Drawing.Color.IndianRed
            formatCondition.Appearance.GradientMode = Drawing2D.LinearGradientMode.Vertical
            ' ApplyToRow colours the whole row, not only the Saldo cell.
            formatCondition.ApplyToRow = True
            GridView2.FormatConditions.Add(formatCondition)
        Catch ex As Exception
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Prepares the screen and returns True only when every step ran. The Load handler closes the
    ''' form on False, and InicioTela stays False in that case.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim ValorRetorno As Boolean = False
        Try
            ' Stores the screen and program labels in the shared error-reporting class before any
            ' step here can fail.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Fluxo de caixa"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            ' The first clear empties the main grid before the store and account lists are loaded.
            LimpaCampos()
            Cursor = Cursors.WaitCursor

            ' Without the multi-store licence the store panel is hidden. Several methods below
            ' test OutlookPanelLojas.Visible to decide whether store columns and Sugestão are
            ' managed.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If
            CarregaContasRelatorios(GridControlContas, 0)
            ' Clearing again after the lists load puts the dates back to today and returns focus
            ' to the start date.
            LimpaCampos()

            ConditionsAdjustment()

            Cursor = Cursors.Default
            ValorRetorno = True
            ' RemoveColunasProvisorias exits early until this flag is True, so column removal only
            ' starts after a successful load.
            InicioTela = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return ValorRetorno
    End Function
    ''' <summary>
    ''' Resets the screen to its starting state: no main grid data, both date fields enabled and set
    ''' to today, and a zero balance.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            GridControl1.DataSource = Nothing
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' Assigning the short date string brings the value back as a date with no time part,
            ' so start and end both cover today only.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
            ' FormatNumber with 2 decimals shows zero with two decimal places in the current
            ' culture's format, the same format RecalculaLinhas uses.
            txtSaldo.Text = FormatNumber(0, 2)
            txtDataInicio.Focus()
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown

    End Sub
    ''' <summary>
    ''' Clears the fields before closing; any error during close is ignored.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Fluxo_Caixa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The custom skin assembly is registered before PageLoad so the skinned controls can find
        ' it when they are first drawn.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        ' A failed PageLoad has already shown and logged its error, so the form just closes.
        If Not PageLoad() Then
            Me.Close()
            Exit Sub
        End If
        Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Expands every group as soon as grouping ends, so grouped cash-flow rows stay visible without
    ''' manual expanding.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub
    Private Sub GridViewLojas_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        GridViewLojas.ExpandAllGroups()
    End Sub
    ''' <summary>
    ''' Prints or previews GridControl1 with a custom margin header and a page-number footer.
    ''' Impresso plus a chosen printer opens the print dialog; every other case opens the preview.
    ''' </summary>
    Public Sub ImprimeFluxo(ByVal Impresso As Boolean, ByVal Titulo As String)
        ' With no data rows only a message is shown, and no document is created.
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Try
            Dim ps As New DevExpress.XtraPrinting.PrintingSystem()
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(ps)

            link.Component = GridControl1
            ' Title, date texts and Figura are kept in form-level fields, and
            ' Link_CreateInnerPageHeaderArea is attached for the margin header. They are all set
            ' before CreateDocument, because that is when the header area is built.
            TituloRelatorio = Titulo
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim footer As New DevExpress.XtraPrinting.PageFooterArea
            ' The printing system fills [Page #] with the page number and [Pages #] with the page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = BrickAlignment.Near
            Dim phf As New PageHeaderFooter(Nothing, footer)

            Figura = PictureBox1.Image


            link.PageHeaderFooter = phf
            ' XtraPrinting margins are in hundredths of an inch, so this is 0.05 inch at top and
            ' bottom and 0.10 inch at the sides.
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 10
            link.Margins.Right = 10
            link.Landscape = False
            ' Margins this small are below most printers' minimum; turning the warning off stops
            ' the printing system from asking about them.
            link.PrintingSystem.ShowMarginsWarning = False
            link.CreateDocument()
            If Impresso Then
                ' A blank ImpressoraEscolhida falls back to the preview even when printing was
                ' requested.
                If ImpressoraEscolhida <> "" Then
                    link.PrintDlg()
                Else
                    link.ShowPreviewDialog()
                End If
            Else
                link.ShowPreviewDialog()
            End If
            ' The link and printing system are disposed only after the dialog closes, since both
            ' dialogs are modal.
            link.Dispose()
            ps.Dispose()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try
        Cursor.Current = Cursors.Default
    End Sub
    Private Sub FRM_Fluxo_Caixa_Paint(ByVal sender As System.Object, _
                             ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MarcaDesmarca()
    End Sub
    Public Sub MarcaDesmarca()
        Dim i As Integer = 0
        For i = 0 To GridViewLojas.DataRowCount - 1
            GridViewLojas.SetRowCellValue(i, "Marcar", MarcarTodos)
        Next

        If MarcarTodos = True Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
            ' The per-store columns are rebuilt right away from the new ticks, but only when the
            ' store panel is shown.
            If OutlookPanelLojas.Visible = True Then
                AdicionaColunasLojas()
            End If
        Else
            btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True
            If OutlookPanelLojas.Visible = True Then
                AdicionaColunasLojas()
            End If
        End If
    End Sub

    Private Sub StiButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AdicionaColunasLojas()
    End Sub


    ''' <summary>
    ''' Adds the "Sugestão" numeric column to GridView2 at visible position Indice, using the
    ''' calculator editor and a narrow 45-pixel width. Editar decides both AllowEdit and ReadOnly.
    ''' </summary>
    Public Sub AdicionaColunaSugestao(ByVal Indice As Integer, ByVal Editar As Boolean)
        Dim NewColumnContato As DevExpress.XtraGrid.Columns.GridColumn
        NewColumnContato = GridView2.Columns.Add()
        NewColumnContato.FieldName = "Sugestão"
        NewColumnContato.Name = "Sugestão"
        NewColumnContato.Caption = "Sugestão"
        NewColumnContato.AppearanceCell.Options.UseTextOptions = True
        NewColumnContato.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

        NewColumnContato.AppearanceHeader.Options.UseTextOptions = True
        NewColumnContato.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

        ' The header alignment is set again here, so the header ends up left-aligned and wrapped
        ' while cells stay right-aligned.
        NewColumnContato.AppearanceHeader.Options.UseTextOptions = True
        NewColumnContato.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        NewColumnContato.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        NewColumnContato.OptionsColumn.AllowIncrementalSearch = False

        If OutlookPanelLojas.Visible = False Then
            NewColumnContato.OptionsColumn.ReadOnly = False
        Else
            NewColumnContato.OptionsColumn.ReadOnly = False
        End If

        NewColumnContato.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
        NewColumnContato.AppearanceCell.Options.UseFont = True
        NewColumnContato.AppearanceCell.Options.UseTextOptions = True

        NewColumnContato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        NewColumnContato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        NewColumnContato.OptionsColumn.AllowMove = True
        NewColumnContato.OptionsColumn.AllowEdit = Editar
        If Editar = True Then
            NewColumnContato.OptionsColumn.ReadOnly = False
        Else
            NewColumnContato.OptionsColumn.ReadOnly = True
        End If
        NewColumnContato.ColumnEdit = EditaCalculadora

        NewColumnContato.Visible = True
        NewColumnContato.Width = 45
        NewColumnContato.VisibleIndex = Indice

    End Sub

    ''' <summary>
    ''' Removes the "Loja" columns of every store in the list, ticked or not, so a rebuild starts
    ''' from a clean grid. It does nothing before PageLoad has finished.
    ''' </summary>
    Public Sub RemoveColunasProvisorias()
        Dim Indice As Integer = 0
        If (InicioTela = False) Then Exit Sub
        For Indice = 0 To GridViewLojas.DataRowCount - 1
            'Ja tem loja adicionada na grade principal
            Try
                ' Column names follow "Loja" plus the store code shown in GridViewLojas, matching
                ' what AdicionaColunasLojas creates. A missing column comes back as Nothing and is
                ' skipped.
                Dim ColunaLoja As GridColumn = GridView2.Columns("Loja" & GridViewLojas.GetRowCellDisplayText(Indice, "Código Loja"))
                If ColunaLoja IsNot Nothing Then GridView2.Columns.Remove(ColunaLoja)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Next
        ' Sugestão is only removed when the store panel is visible. If the column is absent, the
        ' error is ignored.
        If OutlookPanelLojas.Visible = True Then


            Try
                GridView2.Columns.Remove(GridView2.Columns("Sugestão"))
            Catch ex As Exception
            End Try


        End If
    End Sub
    ''' <summary>
    ''' Rebuilds one editable numeric column per ticked store, followed by a read-only Sugestão
    ''' column. Each column's FieldName is "Loja" plus the store code, so it only shows values when
    ''' the main data source has a column with that exact name.
    ''' </summary>
    Public Sub AdicionaColunasLojas()
        Dim Indice As Integer = 0
        RemoveColunasProvisorias()
        Dim NewColumnContato As DevExpress.XtraGrid.Columns.GridColumn
        Dim PosIndice As Integer = 1
        Dim Inicio As Integer = 0
        For Inicio = 0 To GridViewLojas.DataRowCount - 1
            ' A store counts as ticked when the check column's display text is "Checked".
            If GridViewLojas.GetRowCellDisplayText(Inicio, "Marcar") = "Checked" Then
                NewColumnContato = GridView2.Columns.Add()
                NewColumnContato.FieldName = "Loja" & GridViewLojas.GetRowCellDisplayText(Inicio, "Código Loja")
                NewColumnContato.Name = "Loja" & GridViewLojas.GetRowCellDisplayText(Inicio, "Código Loja")
                NewColumnContato.Caption = GridViewLojas.GetRowCellDisplayText(Inicio, "Código Loja")
                NewColumnContato.AppearanceCell.Options.UseTextOptions = True
                NewColumnContato.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

                NewColumnContato.AppearanceHeader.Options.UseTextOptions = True
                NewColumnContato.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

                NewColumnContato.AppearanceCell.Font = New System.Drawing.Font("Arial", 6.75!)
                NewColumnContato.AppearanceCell.Options.UseFont = True
                NewColumnContato.AppearanceCell.Options.UseTextOptions = True


                NewColumnContato.AppearanceHeader.Options.UseTextOptions = True
                NewColumnContato.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                NewColumnContato.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap

                ' ReadOnly is set to False again further down, so the final store column can be
                ' edited with the calculator editor.
                NewColumnContato.OptionsColumn.ReadOnly = True

                NewColumnContato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                NewColumnContato.OptionsColumn.AllowIncrementalSearch = False
                NewColumnContato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                NewColumnContato.OptionsColumn.AllowMove = True
                NewColumnContato.OptionsColumn.AllowEdit = True
                NewColumnContato.OptionsColumn.ReadOnly = False
                NewColumnContato.ColumnEdit = EditaCalculadora

                NewColumnContato.Visible = True
                NewColumnContato.Width = 45
                ' PosIndice starts at 1, so the first ticked store is placed at visible index 2.
                ' For example, with stores 01 and 03 ticked, Loja01 goes to 2, Loja03 to 3, and
                ' Sugestão to 4. With none ticked, Sugestão goes to 2.
                NewColumnContato.VisibleIndex = 1 + PosIndice
                PosIndice = PosIndice + 1
            End If
        Next
        AdicionaColunaSugestao(1 + PosIndice, False)


        SelecionouLojas = True
    End Sub

    Private Sub StiButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Creates a new supplier DataTable named "Tabela" with columns "Código Fornecedor" and
    ''' "Fornecedor". AdicionaFornecedor writes into this table, so this method must run first.
    ''' </summary>
    Public Sub AtualizaDatasetFornecedores()
        Dim NovoFornecedor As Boolean
        Try
            DataSet_Fornecedores = New DataSet
            DataTable_Fornecedores = New DataTable
            Dim DataColumna As New DataColumn()
            Dim DataColumnb As New DataColumn()

            DataSet_Fornecedores.Tables.Clear()
            DataTable_Fornecedores.TableName = "Tabela"

            DataColumna.ColumnName = "Código Fornecedor"
            DataTable_Fornecedores.Columns.Add(DataColumna)
            DataColumnb.ColumnName = "Fornecedor"
            DataTable_Fornecedores.Columns.Add(DataColumnb)

        Catch ex As Exception
        End Try
        NovoFornecedor = False

        If NovoFornecedor = True Then
            DataSet_Fornecedores.Tables.Add(DataTable_Fornecedores)
            RepositoryItemLookUpEdit1.DataSource = DataSet_Fornecedores.Tables(0)
            RepositoryItemLookUpEdit1.ValueMember = "Código Fornecedor"
            RepositoryItemLookUpEdit1.DisplayMember = "Fornecedor"
        Else
            RepositoryItemLookUpEdit1.DataSource = Nothing

        End If

    End Sub
    ''' <summary>
    ''' Appends one supplier row to the table built by AtualizaDatasetFornecedores. If the table
    ''' does not exist yet or the add fails, the error is reported and logged and False is returned.
    ''' </summary>
    Public Function AdicionaFornecedor(ByVal CodigoFornecedor As String, ByVal NomeFornecedor As String) As Boolean
        Dim ValorRetorno As Boolean = False
        Try
            ItemDataRow = DataTable_Fornecedores.NewRow()
            ItemDataRow("Código Fornecedor") = CodigoFornecedor
            ItemDataRow("Fornecedor") = NomeFornecedor
            DataTable_Fornecedores.Rows.Add(ItemDataRow)
            ValorRetorno = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return ValorRetorno
    End Function

#Region "RecalculaLinhas"
    ''' <summary>
    ''' Recomputes txtSaldo from the ticked accounts. It runs on row updates, on checkbox events and
    ''' from StiButton2. With an empty account grid it returns at once and leaves the shown balance
    ''' unchanged.
    ''' </summary>
    Public Sub RecalculaLinhas()
        If GridViewContas.DataRowCount = 0 Then Exit Sub
        Try
            Dim SaldoDevedor As Decimal
            SaldoDevedor = 0
            Dim ContadordeCompras As Int32
            For ContadordeCompras = 0 To GridViewContas.DataRowCount - 1
                If GridViewContas.GetRowCellDisplayText(ContadordeCompras, "Marcar") = "Checked" Then
                    ' Only accounts whose Marcar shows "Checked" are added. For example, balances
                    ' of 150.00 and -40.50 give 109.50. If a Saldo value cannot be added, the
                    ' catch reports the error and keeps the previous total on screen.
                    SaldoDevedor = SaldoDevedor + GridViewContas.GetRowCellValue(ContadordeCompras, "Saldo")
                End If
            Next
            ' The total is shown with two decimal places, like the zero set in LimpaCampos.
            txtSaldo.Text = FormatNumber(SaldoDevedor, 2)

        Catch Ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(Ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(Ex.Message)
        Finally

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Asks GridView2 to recompute its summaries, group summaries and total footer. This is needed
    ''' after values change in code, since those summaries do not refresh on their own then.
    ''' </summary>
    Public Sub AtualizaTotaisGrade()
        GridView2.UpdateSummary()
        GridView2.UpdateGroupSummary()
        GridView2.UpdateTotalSummary()

    End Sub


    Private Sub GridViewContas_RowUpdated(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)
        RecalculaLinhas()
    End Sub

    Private Sub GridViewContas_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        RecalculaLinhas()
    End Sub

    Private Sub RepositoryItemCheckEdit1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        RecalculaLinhas()
    End Sub


    Private Sub RepositoryItemCheckEdit1_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        RecalculaLinhas()
    End Sub

    Private Sub RepositoryItemCheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        RecalculaLinhas()
    End Sub

    Private Sub GridControlContas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub GridViewContas_RowCellDefaultAlignment(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellAlignmentEventArgs)
    End Sub

    Private Sub GridControlContas_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControlContas.Click
    End Sub

    ''' <summary>
    ''' Committing an edited account row updates the balance at once.
    ''' </summary>
    Private Sub GridViewContas_RowUpdated1(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridViewContas.RowUpdated
        RecalculaLinhas()
    End Sub

    ''' <summary>
    ''' Lets the user recompute the balance on demand.
    ''' </summary>
    Private Sub StiButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiButton2.Click
        RecalculaLinhas()
    End Sub


    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub
End Class
