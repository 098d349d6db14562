' Drives a yearly balance report screen. On load it registers the skin and runs PageLoad, which
' sets up store selection and the default filter checkboxes; if PageLoad fails, the form closes
' itself. PreparaDataset rebuilds the shared DataTable_Balancete and DS_Balancete with the report
' columns. The filter button hands off to AdicionaDadosBalancete, and PrintRelatorioBalancete
' previews GridControl2 as a landscape document. Setup and printing errors are shown and recorded
' through ClasseFuncoesGerais, while the small event handlers discard exceptions without
' reporting.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraPrinting
Partial Public Class FRM_RelatorioBalancete
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_RelatorioBalancete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

            ' A False result from PageLoad closes the form straight away, before it is used.
            If (PageLoad() = False) Then
                CloseFRM()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step, including DimensionaTela, finishes without an
    ''' exception. The name-assignment starts as False, so an early Exit Function or a caught
    ''' exception leaves False and makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False
        Try
            ' These shared values label the source of any error that MontaMsgErro or
            ' MontaInsertErro later show or record.
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Balancete"
            ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Office"


            Me.Cursor = Cursors.WaitCursor

            LimpaCampos()

            ' The date fields stay disabled while stores and options are configured and are
            ' enabled again further down.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' The store panel appears only with the multi-store licence, and GridView5 is the view
            ' of the store list filled into GridControlLojas.
            If (Not FuncoesDados.Licenca_Multilojas) Then
                OutlookPanelLojas.Visible = False
            Else
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
                OutlookPanelLojas.Visible = True
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
                FuncoesDados.ToNaLoja(GridView5)
            End If


            ' The cash withdrawal option is hidden when the financial control setting is on.
            If Config.Config_Financeiro_Usar_Controle_Financeiro Then
                chkSangria.Visible = False
            Else
                chkSangria.Visible = True
            End If


            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Default filter state shown every time the form opens.
            chkdtEmissaoDespesas.Checked = True
            ChkDtCaixaReceita.Checked = True
            ChkSemCortesia.Checked = True
            ChkSemCVale.Checked = True

            chkPlanodeContas1.Checked = True
            chkPlanodeContas2.Checked = True


            ' If DimensionaTela fails, the function leaves with PageLoad still False; the Finally
            ' block still restores the cursor.
            If (DimensionaTela(True) = False) Then
                Exit Function
            Else
                Me.Cursor = Cursors.Default
            End If

            PageLoad = True


        Catch ex As System.Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function


    ''' <summary>
    ''' Each call builds a fresh table and dataset, replacing whatever the shared fields held
    ''' before. It returns True only after every column is added. No DataType is set, so each column
    ''' takes the DataColumn default of String.
    ''' </summary>
    Private Function PreparaDataset() As Boolean
        PreparaDataset = False

        Try
            DataTable_Balancete = New DataTable

            DS_Balancete = New DataSet

            Dim column_Tipo As New DataColumn
            Dim column_Descricao As New DataColumn
            Dim column_Mes As New DataColumn
            Dim column_Plano As New DataColumn

            Dim Total As New DataColumn
            Dim Jan As New DataColumn
            Dim Fev As New DataColumn
            Dim Mar As New DataColumn
            Dim Abr As New DataColumn
            Dim Mai As New DataColumn
            Dim Jun As New DataColumn
            Dim Jul As New DataColumn
            Dim Ago As New DataColumn
            Dim Set1 As New DataColumn
            Dim Out As New DataColumn
            Dim nov As New DataColumn
            Dim dez As New DataColumn

            DS_Balancete.Tables.Clear()

            DataTable_Balancete.TableName = "Tabela"

            column_Tipo.ColumnName = "Tipo"
            DataTable_Balancete.Columns.Add(column_Tipo)

            ' Column order is Tipo, Descrição, Mês, Total, then Jan to Dez. The September column's
            ' variable is Set1 because Set is a Visual Basic keyword.
            column_Descricao.ColumnName = "Descrição"
            DataTable_Balancete.Columns.Add(column_Descricao)

            column_Mes.ColumnName = "Mês"
            DataTable_Balancete.Columns.Add(column_Mes)

            Total.ColumnName = "Total"
            DataTable_Balancete.Columns.Add(Total)

            Jan.ColumnName = "Jan"
            DataTable_Balancete.Columns.Add(Jan)

            Fev.ColumnName = "Fev"
            DataTable_Balancete.Columns.Add(Fev)

            Mar.ColumnName = "Mar"
            DataTable_Balancete.Columns.Add(Mar)

            Abr.ColumnName = "Abr"
            DataTable_Balancete.Columns.Add(Abr)

            Mai.ColumnName = "Mai"
            DataTable_Balancete.Columns.Add(Mai)

            Jun.ColumnName = "Jun"
            DataTable_Balancete.Columns.Add(Jun)

            Jul.ColumnName = "Jul"
            DataTable_Balancete.Columns.Add(Jul)

            Ago.ColumnName = "Ago"
            DataTable_Balancete.Columns.Add(Ago)

            Set1.ColumnName = "Set"
            DataTable_Balancete.Columns.Add(Set1)

            Out.ColumnName = "Out"
            DataTable_Balancete.Columns.Add(Out)

            nov.ColumnName = "Nov"
            DataTable_Balancete.Columns.Add(nov)

            dez.ColumnName = "Dez"
            DataTable_Balancete.Columns.Add(dez)

            ' The plan-of-accounts column is appended last and only when AgrupaPlanos is set.
            ' After the 4 fixed and 12 month columns, it sits at zero-based index 16.
            If AgrupaPlanos Then
                column_Plano.ColumnName = "Plano de Contas"
                DataTable_Balancete.Columns.Add(column_Plano)
            End If

            PreparaDataset = True


        Catch ex As System.Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Only adjusts the start field through AjustaAno, and any exception is ignored.
    ''' </summary>
    Private Sub LimpaCampos()
        Try

            FuncoesDados.AjustaAno(txtDataInicio)

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub ClearDataSourceGrade()
        Try
            GridControl2.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form from any focused control that lets the key reach the form.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyCode = Keys.Escape) Then
                CloseFRM()
                e.Handled = False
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
    ''' All report building happens in AdicionaDadosBalancete, and exceptions from it are discarded
    ''' here.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try

            AdicionaDadosBalancete()

        Catch ex As Exception
        End Try
    End Sub


    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            GridView5.ExpandAllGroups()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the grid has no rows (after a message) or when printing throws. Returns
    ''' True once the preview has been shown and closed.
    ''' </summary>
    Private Function PrintRelatorioBalancete() As Boolean
        PrintRelatorioBalancete = False

        Try
            If (GridView2.DataRowCount = 0) Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function
            End If


            Me.Cursor = Cursors.WaitCursor

            ' The link wraps GridControl2 in its own new printing system, and both are disposed
            ' after the preview.
            Dim compositeLink As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())
            compositeLink.Component = GridControl2

            ' Title, dates and Figura go into shared FuncoesDados fields before CreateDocument.
            ' The marginal header handler taken from FuncoesDados runs during CreateDocument.
            FuncoesDados.TituloRelatorio = "Balancete"

            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataInicio.Text

            AddHandler compositeLink.CreateMarginalHeaderArea, New CreateAreaEventHandler(AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea)

            Dim footerArea As PageFooterArea = New PageFooterArea()
            ' The printing system fills [Page #] and [Pages #] on each page, for example "Página 2
            ' of 5".
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = BrickAlignment.Near

            Dim pageFooterArea As PageHeaderFooter = New PageHeaderFooter(Nothing, footerArea)

            FuncoesDados.Figura = PictureBox1.Image
            compositeLink.PageHeaderFooter = pageFooterArea

            compositeLink.Margins.Bottom = 5
            compositeLink.Margins.Top = 5
            compositeLink.Margins.Left = 10
            compositeLink.Margins.Right = 10

            compositeLink.Landscape = True
            ' Margins are kept small, and the warning about margins outside the printable area is
            ' turned off so no prompt appears.
            compositeLink.PrintingSystem.ShowMarginsWarning = False

            compositeLink.CreateDocument()

            ' The preview dialog is modal, so the disposal below runs only after the user closes
            ' it.
            compositeLink.ShowPreviewDialog()

            ' The printing system reference is taken before the link is disposed so it can be
            ' disposed next.
            Dim printingSystemUsado As PrintingSystem = compositeLink.PrintingSystem
            compositeLink.Dispose()
            printingSystemUsado.Dispose()

            PrintRelatorioBalancete = True


        Catch ex As System.Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' The handler removes itself on the first paint, so focus moves to the start date only once.
    ''' </summary>
    Private Sub FRM_RelatorioBalancete_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioBalancete_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            MarcaDesmarca()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current MarcarTodos value into the Marcar cell of every row, then flips the flag.
    ''' For example, with the flag True all rows become True and the flag becomes False, so the next
    ''' call clears them all.
    ''' </summary>
    Private Sub MarcaDesmarca()
        Try

            For i As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
            Next

            If MarcarTodos Then
                MarcarTodos = False

            Else
                MarcarTodos = True
            End If

        Catch ex As Exception
        End Try
    End Sub
End Class
