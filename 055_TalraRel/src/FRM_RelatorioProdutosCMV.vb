' Builds and shows a per-product cost-and-margin sales report for a date range, with optional
' store, group and subgroup breakdowns. On load the form sets its defaults, then Filtrar turns the
' dates, the ticked stores and the check boxes into one grouped SQL query and loads the result
' into GridControl1. ConfiguraColunas keeps GridView2's grouping in step with the same check
' boxes, and it empties the grid whenever they change. The shared values CarregandoTela,
' MarcarTodos and ExpandirLojas decide whether regrouping runs, what the mark-all button does
' next, and how a right-click on the store list behaves. Printing and the three exports work only
' on rows already loaded.
Imports DevExpress.Tutorials
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports System.Web.HttpUtility
Imports DevExpress.XtraEditors.Controls

Partial Public Class FRM_RelatorioProdutosCMV
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If setup fails, the form closes before it is shown. Any exception in this handler is
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every setup step finishes. On an exception it logs the error and
    ''' returns False, and the Finally block still clears CarregandoTela.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' RotinaErro, FormularioProgramaErro and ExeProgramaErro are shared settings that the
        ' error routines in the catch block report with.
        UsarCLS.RotinaErro = "PageLoad1"

        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de CMV"
            UsarCLS.ExeProgramaErro = "TalraRel"
            LimpaCampos()

            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the rest of the form is configured, and they
            ' are enabled again further down.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With a multi-store license the store column becomes the first grouping level and the
            ' store list is loaded. Without one, the store check box and the store panel are
            ' hidden and the query falls back to the configured store.
            If Licenca_Multilojas Then
                ColLoja.GroupIndex = 0
                ColLoja.Visible = True
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                ColLoja.GroupIndex = -1
                ColLoja.Visible = False
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If
            chkGrupo.Checked = True
            chkSubgrupo.Checked = True

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            If UsarCLS.Config_Vendas_Cortesia_Exclusiva = False Then
                ChkCortesias.Visible = False
            End If

            ' Runs the mark/unmark toggle once against the freshly loaded store list. This also
            ' sets the button caption and the next toggle direction.
            MarcaDesmarca()

            ' CarregandoTela must be cleared before ConfiguraColunas, because ConfiguraColunas
            ' returns at once while the flag is set.
            CarregandoTela = False
            ConfiguraColunas()

            Me.Cursor = Cursors.Default
            PageLoad = True

            Exit Function
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            CarregandoTela = False
        End Try
    End Function
    Private Sub LimpaCampos()

        Try
            ' Both dates are set to today, with the time part removed by round-tripping through
            ' the short date string.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString())
            txtDataFim.DateTime = CDate(Now.ToShortDateString())
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns False when the period is invalid, no store is ticked, the grid load fails or an
    ''' exception occurs. It returns True once the grid has loaded, even when no rows were found.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim Comando, ComandoGrade, GroupClause, Filtro As String
        Dim LinhasGrid As Integer

        Filtrar = False
        UsarCLS.RotinaErro = "Filtrar"

        Try
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If

            SelecaoLojasC = ""
            SelecaoLojas = ""
            If Licenca_Multilojas Then
                ' Only rows whose Marcar cell displays "Checked" are added. For stores 1 and 3
                ' this builds "(C.Loja =1 or C.Loja =3", and the closing parenthesis is added
                ' after the loop.
                For LinhasGrid = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(LinhasGrid, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(LinhasGrid, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(LinhasGrid, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja
            End If

            ' This is empty only when, with a multi-store license, no store row is ticked.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja!", 2, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            SelecaoLojasC = SelecaoLojasC & ")"
            ' The "C." alias is stripped because the query reads Produto without an alias. For
            ' example, "(C.Loja =1 or C.Loja =3)" becomes "(Loja =1 or Loja =3)".
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' These shared fields hold the dates as formatted for the SQL text. ImprimeProdutos
            ' later overwrites them with the editors' display text, and they are recomputed here
            ' on every filter.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            ' Unit cost is [Preço Compra] / [Dividido por]. For example, a purchase price of 12
            ' divided by 6 gives 2. With 10 units sold at 5: Total Custo 20, Total Vendas 50, CMV
            ' 2, % CMV 40, Preço Venda 5, Margem Contribuição 3, Total Margem 30.
            ComandoGrade = "[Código Produto], [Nome Produto], "
            ' Each optional column added here must also be added to GroupClause below, so that
            ' every non-aggregated select column is also grouped.
            If chkLoja.Checked Then
                ComandoGrade = ComandoGrade & "Loja, "
            End If
            If chkGrupo.Checked Then
                ComandoGrade = ComandoGrade & "Grupo, "
            End If
            If chkSubgrupo.Checked Then
                ComandoGrade = ComandoGrade & "Subgrupo, "
            End If
            ComandoGrade = ComandoGrade & "SUM(Quantidade) 'Qtde Venda', "
            ComandoGrade = ComandoGrade & "SUM(([Preço Compra] / [Dividido por]) * [Quantidade]) / SUM(Quantidade) 'CMV', "
            ComandoGrade = ComandoGrade & "100 * (SUM(([Preço Compra] / [Dividido por]) * Quantidade) / SUM(Preço * Quantidade)) '% CMV', "
            ComandoGrade = ComandoGrade & "SUM(([Preço Compra] / [Dividido por]) * Quantidade) 'Total Custo', "
            ComandoGrade = ComandoGrade & "SUM(Preço * Quantidade) / SUM(Quantidade) 'Preço Venda', "
            ComandoGrade = ComandoGrade & "SUM(Preço * Quantidade) 'Total Vendas', "
            ComandoGrade = ComandoGrade & "(SUM(Preço * Quantidade) - SUM(([Preço Compra] / [Dividido por]) * Quantidade)) / SUM(Quantidade) 'Margem Contribuição', "
            ComandoGrade = ComandoGrade & "SUM(Preço * Quantidade) - SUM(([Preço Compra] / [Dividido por]) * Quantidade) 'Total Margem', "

            ' The filter excludes rows with a non-zero Composição and keeps only rows whose
            ' purchase price and sale price are both positive. When the courtesy box is ticked, it
            ' also drops rows with a non-zero Cortesia value.
            Filtro = "WHERE Composição = 0 AND "
            If ChkCortesias.Checked Then
                Filtro = Filtro & " Cortesia = 0 AND "
            End If
            Filtro = Filtro & "[Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & _
                      SelecaoLojas & " AND [Preço Compra] > 0 AND Preço > 0"
            ' The subquery reuses the same filter, so % Vendas Qtde is each group's share of all
            ' filtered units. For example, 10 of 200 units gives 5.
            ComandoGrade = ComandoGrade & "100 * (SUM(Quantidade) / (SELECT SUM(Quantidade) FROM Produto " & Filtro & ")) '% Vendas Qtde'"

            GroupClause = "[Código Produto], [Nome Produto]"
            If chkLoja.Checked Then
                GroupClause = GroupClause & ", Loja"
            End If
            If chkGrupo.Checked Then
                GroupClause = GroupClause & ", Grupo"
            End If
            If chkSubgrupo.Checked Then
                GroupClause = GroupClause & ", Subgrupo"
            End If

            Comando = "SELECT " & ComandoGrade
            Comando = Comando & " FROM Produto "
            Comando = Comando & Filtro
            Comando = Comando & " GROUP BY " & GroupClause

            ' The final SQL text is written to a text file before it is run.
            Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            ' On a load failure the routine exits, but the Finally block still hides the progress
            ' indicator and restores the cursor.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, Comando, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False

            ' An empty result only shows a notice, and the function still returns True.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro foi encontrado!", 1, UsarCLS.paf_nome)
                txtDataInicio.Focus()
            End If

            Filtrar = True
            Exit Function

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Escape closes the form through FechaTela, which resets the dates first.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FechaTela()
        Try
            LimpaCampos()

            Me.Close()

        Catch ex As Exception
        End Try
    End Sub
    Private Sub LimpaProdutos()
        Try

            GridControl1.DataSource = Nothing

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every group of the result grid is expanded each time its grouping is rebuilt.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Try
            ImprimeProdutos()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns False when the grid is empty or printing throws an exception.
    ''' </summary>
    Private Function ImprimeProdutos() As Boolean
        Dim Link As PrintableComponentLink

        ImprimeProdutos = False
        UsarCLS.RotinaErro = "ImprimeProdutos"

        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            Link = New PrintableComponentLink(New PrintingSystem)

            Link.Component = GridControl1

            ' The title, the display-text dates and Figura are shared values, and they are all
            ' assigned before CreateDocument builds the pages. The page header is drawn by
            ' Link_CreatePageHeaderArea.
            TituloRelatorio = "Venda de Produtos CMV"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler Link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim fFooter As New PageFooterArea
            ' [Page #] and [Pages #] are filled by XtraPrinting with the current page and the page count.
            fFooter.Content.Add("Página [Page #] of [Pages #]")
            fFooter.LineAlignment = BrickAlignment.Near

            Dim hf As New PageHeaderFooter(Nothing, fFooter)

            Figura = PictureBox1.Image

            Link.PageHeaderFooter = hf
            ' Landscape orientation and a wide top margin are used, with the top margin leaving
            ' room for the header area.
            Link.Margins.Bottom = 70
            Link.Margins.Top = 110
            Link.Margins.Left = 10
            Link.Margins.Right = 10

            Link.Landscape = True
            Link.CreateDocument()
            ' The preview is modal, so the printing system and the link are disposed only after
            ' the user closes it.
            Link.ShowPreviewDialog()
            Link.PrintingSystem.Dispose()
            Link.Dispose()

            ImprimeProdutos = True
            Exit Function

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, _
                                               ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCMV_Paint
            ' Focus goes to the start date on the first paint only.
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarca()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the current MarcarTodos value into every store row, then flips the flag and sets the
    ''' button caption to the opposite action. Each click therefore alternates between ticking and
    ''' unticking every store.
    ''' </summary>
    Private Sub MarcaDesmarca()
        Dim i As Integer
        Try
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
            Next

            If MarcarTodos Then
                btMarcarTodos.Text = "Desmarcar Todos"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar Todos"
                MarcarTodos = True
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This export and the two below all refuse to run on an empty grid. Each one passes a fixed
    ''' folder, a default file name and a file-type filter to a shared export routine.
    ''' </summary>
    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 1, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutosCMV.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch

        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 1, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutosCMV.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch

        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 1, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutosCMV.html", "Arquivos Texto (*.html)|*.html")

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' A right-click alternates between collapsing and expanding every store group, and
    ''' ExpandirLojas remembers which state comes next.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Any change to the four check boxes goes through ConfiguraColunas, which also empties the
    ''' result grid, so the user must filter again.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCortesias.CheckedChanged, _
                                                                                                           chkLoja.CheckedChanged, _
                                                                                                           chkGrupo.CheckedChanged, _
                                                                                                           chkSubgrupo.CheckedChanged
        Try
            ConfiguraColunas()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Grouping levels are numbered in a fixed order: store, then group, then subgroup, each taking
    ''' the next free index. For example, with store unticked and the other two ticked, Grupo gets
    ''' index 0 and Subgrupo gets index 1.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Dim Loja As Integer

        Try
            If CarregandoTela Then Exit Sub

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' The old result is dropped because its columns may not match the grouping about to be
            ' set.
            GridControl1.DataSource = Nothing

            GridView2.ClearGrouping()

            Loja = 0
            If chkLoja.Checked Then
                ' The column is made visible only long enough to group it, then hidden again.
                ' Together with ShowGroupedColumns set to False, grouped columns show up only as
                ' group rows.
                ColLoja.Visible = True
                ColLoja.GroupIndex = Loja
                ColLoja.Group()
                ColLoja.Visible = False
                Loja = Loja + 1
            Else
                ColLoja.Visible = False
            End If

            If chkGrupo.Checked Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = Loja
                ColGrupo.Group()
                ColGrupo.Visible = False
                Loja = Loja + 1
            Else
                ColGrupo.Visible = False
            End If

            If chkSubgrupo.Checked Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = Loja
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                Loja = Loja + 1
            Else
                ColSubgrupo.Visible = False
            End If

            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.RefreshData()

            Application.DoEvents()

            Exit Sub

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
