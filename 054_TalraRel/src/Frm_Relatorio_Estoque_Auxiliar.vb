' Builds an auxiliary stock report: one row per product and store, with the main stock quantity,
' one column per auxiliary stock location and a total. On load, the form fills and marks the store
' grid (GridView5) when the multi-store license is active. The filter button then runs
' CarregaRelatorio, which checks the store selection and rebuilds the result grid's columns
' through AjustaColunas. Those columns come from the auxiliary stock definitions in the database,
' and CarregaRelatorio builds its SQL from them, so AjustaColunas must run before the query text
' is assembled. The store filter and the export file-name pieces are kept in fields and reused by
' the grouping checkboxes, printing and the export menu items.
Option Explicit On

Imports ClassesMisterChefNet

Public Class FRM_Relatorio_Estoque_Auxiliar

    ''' <summary>
    ''' Value that the next MarcandoGradeLoja call writes into every "Marcar" cell before inverting
    ''' it. It starts False, so the call made at load unchecks all stores and leaves the button
    ''' offering "Marca Todas".
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store grid's groups are currently expanded, so each right click does the
    ''' opposite action.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Copy of SelecaoLojaC with any "C." text removed, rebuilt on each report load.
    ''' </summary>
    Dim SelecaoLoja As String = ""
    ''' <summary>
    ''' Parenthesised WHERE fragment on E.Loja built by CarregaRelatorio, e.g. "(E.Loja = 1 OR
    ''' E.Loja = 12)". AjustaColunas also receives it when a grouping checkbox changes, and it is an
    ''' empty string until the first filter.
    ''' </summary>
    Dim SelecaoLojaC As String = ""

    ''' <summary>
    ''' Export file-name pieces set only by CarregaRelatorio: "DT" plus the current short date
    ''' without slashes, and "LJ" plus two-digit store codes joined by "-", e.g. stores 1 and 12
    ''' give "LJ01-12".
    ''' </summary>
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String

    ''' <summary>
    ''' Registers the skin assembly before anything is shown, then closes the form when PageLoad
    ''' reports failure. Any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If Me.PageLoad Then
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes. On an exception it shows and logs the
    ''' message and returns False, so the Load handler closes the form. The Finally block restores
    ''' the cursor on both paths.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' These globals label the error reports that MontaMsgErro and MontaInsertErro produce
            ' for this screen.
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Estoque Auxiliar"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor

            ' Without the multi-store license, the store panel is hidden and CarregaRelatorio uses
            ' the configured store instead of grid selections.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                Me.OutlookPanelLojas.Visible = False
            End If

            ' Because ArmazenaMarcado starts False, this first call clears every store checkbox
            ' and switches the button to "Marca Todas".
            MarcandoGradeLoja()

            Me.Cursor = Cursors.Default

            PageLoad = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaTxtTela()
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The Boolean result is discarded; CarregaRelatorio reports its own errors and messages.
    ''' </summary>
    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Counts store rows whose "Marcar" cell displays "Checked". It returns True for zero or one
    ''' marked row; the zero case is rejected later by CarregaRelatorio's empty-selection check.
    ''' With two or more marked, it warns, forces ArmazenaMarcado to False and calls
    ''' MarcandoGradeLoja, which unchecks every row and returns False. For example, three marked
    ''' stores produce the warning, an empty selection and False.
    ''' </summary>
    Private Function VerificaMais1Loja() As Boolean
        VerificaMais1Loja = False
        Try
            Dim Verifica As Integer = 0
            Dim i As Integer = 0

            For i = 0 To Me.GridView5.DataRowCount - 1
                If Me.GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                    Verifica += 1
                End If
            Next

            ' The count passes through a string and CDblMister before the comparison, so only
            ' counts of 2 or more take the warning branch.
            If CDblMister(CStr(Verifica)) > 1 Then
                MontaMsgBox("E permitido apenas uma loja por vez !", 2, Configuracoes.Config.paf_nome)
                Me.ArmazenaMarcado = False
                MarcandoGradeLoja()
            Else
                VerificaMais1Loja = True
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs the whole report. It validates the stores, builds the filter and export name, rebuilds
    ''' the columns, assembles and runs the SQL and fills GridControl1. It returns True once the
    ''' grid is loaded, even when no rows match. Every early exit returns False, and the Finally
    ''' block always hides the wait label and resets the cursor.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Dim ParametrosComando As String
        Dim Coluna As DevExpress.XtraGrid.Columns.GridColumn
        Dim i As Integer
        Try

            ' A rejected selection moves focus back to the store grid and stops before any field
            ' or grid is touched.
            If Not VerificaMais1Loja() Then
                LimpaeFoco(Me.GridControlLojas, False)
                Exit Function
            End If

            SelecaoLoja = ""
            SelecaoLojaC = ""

            ' Single-store case: ConfigLoja "3" gives the fragment "(E.Loja = 3" and the export
            ' piece "LJ03". The closing parenthesis is added below.
            If Not Licenca_Multilojas Then
                SelecaoLojaC = "(E.Loja = " & ClasseFuncoesGerais.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ClasseFuncoesGerais.ConfigLoja).ToString("00")
            Else
                ' Each checked row adds its store code. The first opens the fragment and the rest
                ' append " OR E.Loja = code", so stores 1 and 12 give "(E.Loja = 1 OR E.Loja = 12"
                ' and "LJ01-12".
                For i = 0 To Me.GridView5.DataRowCount - 1
                    If Me.GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(E.Loja = " & Me.GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ' The code is converted with CDbl and formatted "00", so 5 becomes
                            ' "05" and codes of 100 or more keep all their digits. A non-numeric
                            ' display text would throw and reach the Catch.
                            ArmazenaLojaExporta = "LJ" & CDbl(Me.GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR E.Loja = " & Me.GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = Me.ArmazenaLojaExporta & "-" & CDbl(Me.GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' No checked store leaves the fragment empty, so the user is warned and the report
            ' stops here.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, Configuracoes.Config.paf_nome)
                LimpaeFoco(Me.GridControlLojas, False)
                Exit Function
            End If

            ' Closing the parenthesis keeps the OR chain as a single condition when it is ANDed
            ' into the WHERE clause below.
            SelecaoLojaC = SelecaoLojaC & ")"

            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")

            LimpaDtRelatorio()

            ' The stamp depends on the current culture's short date format: a dd/MM/yyyy date
            ' becomes "DT" followed by ddMMyyyy.
            Me.ArmazenaDataExporta = "DT" & Replace(Now.ToShortDateString(), "/", "")

            Me.lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Lets the wait label and cursor repaint before the blocking query runs.
            Application.DoEvents()

            ' Must run before the SELECT list is built, because the loop over GridView2.Columns
            ' below turns each auxiliary stock column into a subquery.
            AjustaColunas(Me.GridControl1, Me.GridView2, SelecaoLojaC, True)

            ParametrosComando = "SELECT "
            ParametrosComando &= vbTab & "E.Loja, "
            ParametrosComando &= vbTab & "E.[Código Produto], "
            ParametrosComando &= vbTab & "E.[Nome Produto], "
            ParametrosComando &= vbTab & "E.Unidade, "
            ' The main stock is aliased PRINCIPAL so that it binds to the fixed column of that
            ' field name created in AjustaColunas.
            ParametrosComando &= vbTab & "E.[Quantidade Estoque] 'PRINCIPAL', "

            ' Grupo and Subgrupo are selected only when their checkboxes are checked, matching the
            ' grouped columns AjustaColunas adds for the same checkboxes.
            If Me.chkGrupo.Checked Then
                ParametrosComando &= "E.Grupo, "
            End If

            If Me.chkSubgrupo.Checked Then
                ParametrosComando &= "E.Subgrupo, "
            End If

            ' Any column that is not one of the fixed names counts as an auxiliary location whose
            ' FieldName is its Código Estoque. That code goes into the SQL both as a literal and
            ' as the column alias, so each value lands in its own grid column. The scalar subquery
            ' must find at most one row per code, product and store, or the query fails. A missing
            ' row yields NULL, which shows as an empty cell.
            For Each Coluna In Me.GridView2.Columns
                If Coluna.FieldName <> "Loja" And
                   Coluna.FieldName <> "Grupo" And
                   Coluna.FieldName <> "Subgrupo" And
                   Coluna.FieldName <> "Código Produto" And
                   Coluna.FieldName <> "Nome Produto" And
                   Coluna.FieldName <> "Unidade" And
                   Coluna.FieldName <> "PRINCIPAL" And
                   Coluna.FieldName <> "TOTAL" Then
                    ParametrosComando &= "(SELECT A.[Quantidade Estoque] FROM [Estoque Auxiliar] A WHERE A.[Código Estoque] = " & Coluna.FieldName & " AND A.[Código Produto] = E.[Código Produto] AND A.Loja = E.Loja) '" & Coluna.FieldName & "', "
                End If
            Next

            ' TOTAL sums every auxiliary row for the product and store, whether or not that
            ' location has a column, and ISNULL turns "no rows" into 0. Example: main 10 with
            ' auxiliary quantities 2.5 and 4 gives 16.5, and main 10 with none gives 10.
            ParametrosComando &= "ISNULL((SELECT SUM(A.[Quantidade Estoque]) FROM [Estoque Auxiliar] A WHERE A.[Código Produto] = E.[Código Produto] AND A.Loja = E.Loja), 0) + E.[Quantidade Estoque] 'TOTAL' "

            ParametrosComando &= "FROM "
            ParametrosComando &= "    Estoque E "

            ParametrosComando &= "WHERE "

            ' This filter looks only at the main quantity. A product with main 0 and auxiliary
            ' stock 5 is left out when the box is checked.
            If Me.chkEstoqueMaiorZero.Checked Then
                ParametrosComando &= "E.[Quantidade Estoque] > 0 AND "
            End If

            ' The trailing space keeps the store fragment separate from the ORDER BY that follows.
            ParametrosComando &= "    E.[Código Produto] IS NOT NULL AND " & SelecaoLojaC & " "

            ParametrosComando &= "ORDER BY "
            ParametrosComando &= "E.[Código Produto]"

            ' Writes the final query text to a text file before running it, on every load.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ParametrosComando)

            ' On a load failure, the message is shown and the function returns False; the Finally
            ' block still clears the wait state.
            If Not CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, Me.GridControl1, ParametrosComando, Configuracoes.Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar a Grade!", 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblAguarde.Visible = False

            ' An empty result is still a successful load. Focus moves to the filter button so the
            ' user can change the options.
            If Me.GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, Configuracoes.Config.paf_nome)
                LimpaeFoco(Me.btFiltrar, False)
            Else
                Me.GridView2.BestFitColumns()
            End If

            CarregaRelatorio = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Escape closes the form through CloseFRM; other keys pass through untouched.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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

    ''' <summary>
    ''' Expands every group after the grouping changes, so rows grouped by Loja, Grupo or Subgrupo
    ''' stay visible without manual expanding.
    ''' </summary>
    Private Sub GridView2_EndGrouping(sender As System.Object, e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            Me.GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same expansion for the store grid. ExpandirLojas is not changed here.
    ''' </summary>
    Private Sub GridView5_EndGrouping(sender As System.Object, e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            Me.GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints GridControl1 through a preview dialog and returns True after the preview closes. An
    ''' empty grid only shows a message. The printing system and link are created and disposed on
    ''' each call, and the handler attached to the link goes away with it.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        Try

            If Me.GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            link.Component = Me.GridControl1

            If Not Licenca_Multilojas Then
                TituloRelatorio = "Estoque Auxiliar"
            Else
                ' In multi-store mode, the title reuses the export piece, so "LJ01-12" becomes
                ' "Estoque Auxiliar Loja:01-12".
                TituloRelatorio = "Estoque Auxiliar" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' TituloRelatorio and Figura are assigned before CreateDocument, which raises this
            ' header event handled by Link_CreateInnerPageHeaderArea.
            AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim footerArea As New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] is the current page number and [Pages #] is the page count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim hf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerArea)

            Figura = Me.PictureBox1.Image

            link.PageHeaderFooter = hf

            ' Very small margins give the grid as much of the landscape page as possible.
            ' ShowMarginsWarning is turned off so the printing system does not prompt about them.
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 5
            link.Margins.Right = 5

            link.Landscape = True
            link.PrintingSystem.ShowMarginsWarning = False

            ' ShowPreviewDialog blocks until the preview is closed, so the disposals below only
            ' run after the user is done.
            link.CreateDocument()
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

            PrintRelatorioFRM = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FRM_RelatorioFaturamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each click alternates between checking and unchecking every store, following
    ''' ArmazenaMarcado.
    ''' </summary>
    Private Sub btMarcarTodos_Click(sender As System.Object, e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes ArmazenaMarcado into every store row, then inverts it and sets the button caption to
    ''' the next action. Example: with the flag True, all rows become checked, the caption becomes
    ''' "Desmarca Todas" and the flag becomes False.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Dim i As Integer
        Try
            For i = 0 To Me.GridView5.DataRowCount - 1
                Me.GridView5.SetRowCellValue(i, "Marcar", Me.ArmazenaMarcado)
            Next

            If Me.ArmazenaMarcado = True Then
                Me.btMarcarTodos.Text = "Desmarca Todas"
                Me.ArmazenaMarcado = False
            Else
                Me.btMarcarTodos.Text = "Marca Todas"
                Me.ArmazenaMarcado = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handles both grouping checkboxes. Calling AjustaColunas with Carregar False clears the
    ''' columns and the data source, so the grid stays empty until the next filter and the columns
    ''' never disagree with the SELECT list.
    ''' </summary>
    Private Sub chkGrupo_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged
        Try
            AjustaColunas(Me.GridControl1, Me.GridView2, SelecaoLojaC, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Always clears GridView2's columns, grouping and data source. When Carregar is True, it
    ''' rebuilds the columns in this order: optional group columns, code, name, unit, PRINCIPAL, one
    ''' column per auxiliary stock and TOTAL. Controle and View are typed Object, so their members
    ''' are resolved at run time. BeginUpdate is paired with EndUpdate in Finally so the grid
    ''' repaints once, even after an error.
    ''' </summary>
    Private Sub AjustaColunas(ByVal Controle As Object, ByVal View As Object, ByVal SelecaoWhere As String, Carregar As Boolean)
        Dim Coluna As DevExpress.XtraGrid.Columns.GridColumn
        Dim i As Integer
        Dim Dsbusca As DataSet
        Dim ContGroup As Integer
        Try
            View.Columns.Clear() 'Limpando as colunas existentes na grade 
            Controle.BeginUpdate()

            ' Grouping is cleared on GridView2 directly, whatever View was passed.
            Me.GridView2.ClearGrouping()
            Controle.DataSource = Nothing

            ' ContGroup numbers the group levels in the order the columns are added. With
            ' multi-store and both checkboxes, Loja is level 0, Grupo 1 and Subgrupo 2; with a
            ' single store and only Subgrupo, Subgrupo is level 0.
            ContGroup = 0

            If Carregar Then
                If Licenca_Multilojas Then
                    View.OptionsView.ShowGroupPanel = True

                    Coluna = View.Columns.Add
                    Coluna.FieldName = "Loja"
                    Coluna.Name = "Col" & Coluna.FieldName
                    Coluna.Caption = Coluna.FieldName
                    Coluna.AppearanceCell.Options.UseTextOptions = True
                    Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.AppearanceHeader.Options.UseTextOptions = True
                    Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.OptionsColumn.ReadOnly = True
                    Coluna.OptionsColumn.AllowFocus = False
                    Coluna.OptionsColumn.AllowEdit = False
                    Coluna.OptionsFilter.AllowFilter = True
                    Coluna.OptionsFilter.AllowAutoFilter = True
                    Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    Coluna.OptionsColumn.AllowMove = True
                    Coluna.OptionsColumn.FixedWidth = False
                    Coluna.DisplayFormat.FormatString = ""
                    Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                    Coluna.Visible = True
                    Coluna.Width = 150
                    Coluna.GroupIndex = ContGroup

                    ContGroup = ContGroup + 1

                    Coluna.Group()
                End If

                If Me.chkGrupo.Checked Then
                    View.OptionsView.ShowGroupPanel = True

                    Coluna = View.Columns.Add
                    Coluna.FieldName = "Grupo"
                    Coluna.Name = "Col" & Coluna.FieldName
                    Coluna.Caption = Coluna.FieldName
                    Coluna.AppearanceCell.Options.UseTextOptions = True
                    Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.AppearanceHeader.Options.UseTextOptions = True
                    Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.OptionsColumn.ReadOnly = True
                    Coluna.OptionsColumn.AllowFocus = False
                    Coluna.OptionsColumn.AllowEdit = False
                    Coluna.OptionsFilter.AllowFilter = True
                    Coluna.OptionsFilter.AllowAutoFilter = True
                    Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    Coluna.OptionsColumn.AllowMove = True
                    Coluna.OptionsColumn.FixedWidth = False
                    Coluna.DisplayFormat.FormatString = ""
                    Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                    Coluna.Visible = True
                    Coluna.Width = 150
                    Coluna.GroupIndex = ContGroup

                    ContGroup = ContGroup + 1

                    Coluna.Group()
                End If

                If Me.chkSubgrupo.Checked Then
                    View.OptionsView.ShowGroupPanel = True

                    Coluna = View.Columns.Add
                    Coluna.FieldName = "Subgrupo"
                    Coluna.Name = "Col" & Coluna.FieldName
                    Coluna.Caption = Coluna.FieldName
                    Coluna.AppearanceCell.Options.UseTextOptions = True
                    Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.AppearanceHeader.Options.UseTextOptions = True
                    Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.OptionsColumn.ReadOnly = True
                    Coluna.OptionsColumn.AllowFocus = False
                    Coluna.OptionsColumn.AllowEdit = False
                    Coluna.OptionsFilter.AllowFilter = True
                    Coluna.OptionsFilter.AllowAutoFilter = True
                    Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    Coluna.OptionsColumn.AllowMove = True
                    Coluna.OptionsColumn.FixedWidth = False
                    Coluna.DisplayFormat.FormatString = ""
                    Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                    Coluna.Visible = True
                    Coluna.Width = 150
                    Coluna.GroupIndex = ContGroup

                    ContGroup = ContGroup + 1

                    Coluna.Group()
                End If

                Coluna = View.Columns.Add
                Coluna.FieldName = "Código Produto"
                Coluna.Name = "ColCodigo"
                Coluna.Caption = "Codigo"
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsFilter.AllowAutoFilter = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.OptionsColumn.FixedWidth = False
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                Coluna.Visible = True
                Coluna.Width = 100

                Coluna = View.Columns.Add
                Coluna.FieldName = "Nome Produto"
                Coluna.Name = "ColProduto"
                Coluna.Caption = "Produto"
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsFilter.AllowAutoFilter = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.OptionsColumn.FixedWidth = False
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                ' A Count summary on the product name shows how many rows are loaded, formatted
                ' without decimals.
                Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
                Coluna.SummaryItem.DisplayFormat = "Total de Itens: {0:n0}"
                Coluna.Visible = True
                Coluna.Width = 100

                Coluna = View.Columns.Add
                Coluna.FieldName = "Unidade"
                Coluna.Name = "ColUnidade"
                Coluna.Caption = "Unidade"
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsFilter.AllowAutoFilter = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.OptionsColumn.FixedWidth = False
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                Coluna.Visible = True
                Coluna.Width = 100

                Coluna = View.Columns.Add
                Coluna.FieldName = "PRINCIPAL"
                Coluna.Name = "ColPrincipal"
                Coluna.Caption = "PRINCIPAL"
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsFilter.AllowAutoFilter = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.OptionsColumn.FixedWidth = False
                ' Quantities show three decimals, e.g. 2.5 appears as 2.500 under the current
                ' culture's separators.
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Coluna.DisplayFormat.FormatString = "{0:n3}"
                Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                Coluna.Visible = True
                Coluna.Width = 150

                ' The store fragment uses alias E, and this query aliases [Estoque Cadastro] as E,
                ' so the same filter selects the auxiliary stocks registered for the chosen
                ' stores. An empty result leaves only PRINCIPAL and TOTAL as quantity columns.
                Dsbusca = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT * FROM [Estoque Cadastro] E WHERE " & SelecaoWhere, Configuracoes.Config.TemWEB, True)

                For i = 0 To Dsbusca.Tables(0).Rows.Count - 1
                    Coluna = View.Columns.Add
                    ' The FieldName is the stock code, which CarregaRelatorio uses as the SQL
                    ' alias, and the caption shows the stock name instead.
                    Coluna.FieldName = CStr(Dsbusca.Tables(0).Rows(i)("Código Estoque"))
                    Coluna.Name = "Col" & Coluna.FieldName
                    Coluna.Caption = CStr(Dsbusca.Tables(0).Rows(i)("Nome Estoque"))
                    Coluna.AppearanceCell.Options.UseTextOptions = True
                    Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                    Coluna.AppearanceHeader.Options.UseTextOptions = True
                    Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                    Coluna.OptionsColumn.ReadOnly = True
                    Coluna.OptionsColumn.AllowFocus = False
                    Coluna.OptionsColumn.AllowEdit = False
                    Coluna.OptionsFilter.AllowFilter = False
                    Coluna.OptionsFilter.AllowAutoFilter = False
                    Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    Coluna.OptionsColumn.AllowMove = True
                    Coluna.OptionsColumn.FixedWidth = False
                    Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    Coluna.DisplayFormat.FormatString = "{0:n3}"
                    Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                    Coluna.Visible = True
                    Coluna.Width = 150
                Next

                ' TOTAL is added last so that it sits after every auxiliary stock column.
                Coluna = View.Columns.Add
                Coluna.FieldName = "TOTAL"
                Coluna.Name = "Col" & Coluna.FieldName
                Coluna.Caption = "Total Estoque"
                Coluna.AppearanceCell.Options.UseTextOptions = True
                Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Coluna.AppearanceHeader.Options.UseTextOptions = True
                Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.OptionsColumn.AllowFocus = False
                Coluna.OptionsColumn.AllowEdit = False
                Coluna.OptionsFilter.AllowFilter = False
                Coluna.OptionsFilter.AllowAutoFilter = False
                Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Coluna.OptionsColumn.AllowMove = True
                Coluna.OptionsColumn.FixedWidth = False
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Coluna.DisplayFormat.FormatString = "{0:n3}"
                Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                Coluna.Visible = True
                Coluna.Width = 100

            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Balances BeginUpdate even when building the columns fails, so the grid does not stay
            ' locked.
            Controle.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' A right click on the store grid collapses all groups when they are expanded and expands them
    ''' otherwise, flipping ExpandirLojas each time.
    ''' </summary>
    Private Sub GridView5_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If Me.ExpandirLojas Then
                    Me.GridView5.CollapseAllGroups()
                    Me.ExpandirLojas = False
                Else
                    Me.GridView5.ExpandAllGroups()
                    Me.ExpandirLojas = True
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "Menu"

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Exports only when the grid has rows. The file name joins the date and store pieces, e.g.
    ''' "RLTEstoqueAuxiliar" + "DT…" + "LJ01" + ".xls". The Excel export takes GridControl1, while
    ''' the HTML and text exports take GridView2.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If Me.GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTEstoqueAuxiliar" & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same row check and file-name pattern as the Excel export, with an .html extension.
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If Me.GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTEstoqueAuxiliar" & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same row check and file-name pattern, passing the grid view and a .txt name to
    ''' ExportaRelatoriosTXT.
    ''' </summary>
    Private Sub btnMenuExportaTxt_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If Me.GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTEstoqueAuxiliar" & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
