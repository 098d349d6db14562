' Builds a yearly purchase report per product: the user types a year into txtDataInicio and, under
' a multi-store license, ticks stores in GridView5. AdicionaDadosBalancete then sends one SQL
' statement to CarregaGridTotalLocal, which fills GridControl2. That statement has one correlated
' subquery for each month plus one for the year total. Load runs PageLoad, which resets the
' fields, fills or hides the store list and calls MarcaDesmarca, the routine that shares the
' MarcarTodos flag with the select-all button. Printing and every export read
' GridView2/GridControl2 and stop with a message when it has no rows.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Web
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid

Partial Public Class FRM_RelatorioComprasProdutosMensal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recreates DataTable_Balancete as a table named "Tabela" and creates a new DS_Balancete.
    ''' Columns are added in the order Tipo, Descrição, Mês, Total, Jan…Dez, whatever their variable
    ''' numbers. No DataType is set, so each column keeps the DataColumn default of String.
    ''' </summary>
    Public Sub PreparaDataset()
        ' Showing the wait picture and calling DoEvents lets the form repaint before the work
        ' starts; the end of the method reverses both.
        PbAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        Dim DataColumn1 As DataColumn
        Dim DataColumn10 As DataColumn
        Dim DataColumn11 As DataColumn
        Dim DataColumn12 As DataColumn
        Dim DataColumn13 As DataColumn
        Dim DataColumn14 As DataColumn
        Dim DataColumn19 As DataColumn
        Dim DataColumn20 As DataColumn
        Dim DataColumn2 As DataColumn
        Dim DataColumn3 As DataColumn
        Dim DataColumn4 As DataColumn
        Dim DataColumn5 As DataColumn
        Dim DataColumn6 As DataColumn
        Dim DataColumn7 As DataColumn
        Dim DataColumn8 As DataColumn
        Dim DataColumn9 As DataColumn

        DataTable_Balancete = New DataTable
        DS_Balancete = New DataSet


        ' Declare the references for columns to be added.
        DataColumn1 = New DataColumn
        DataColumn19 = New DataColumn
        DataColumn20 = New DataColumn
        DataColumn2 = New DataColumn
        DataColumn3 = New DataColumn

        DataColumn4 = New DataColumn
        DataColumn5 = New DataColumn
        DataColumn6 = New DataColumn
        DataColumn7 = New DataColumn
        DataColumn8 = New DataColumn
        DataColumn9 = New DataColumn
        DataColumn10 = New DataColumn
        DataColumn11 = New DataColumn
        DataColumn12 = New DataColumn
        DataColumn13 = New DataColumn
        DataColumn14 = New DataColumn

        ' The DataSet was just created, so clearing its tables leaves it empty either way.
        DS_Balancete.Tables.Clear()

        DataTable_Balancete.TableName = "Tabela"
        DataColumn1.ColumnName = "Tipo"
        DataTable_Balancete.Columns.Add(DataColumn1)

        DataColumn19.ColumnName = "Descrição"
        DataTable_Balancete.Columns.Add(DataColumn19)

        DataColumn20.ColumnName = "Mês"
        DataTable_Balancete.Columns.Add(DataColumn20)

        DataColumn2.ColumnName = "Total"
        DataTable_Balancete.Columns.Add(DataColumn2)

        DataColumn3.ColumnName = "Jan"
        DataTable_Balancete.Columns.Add(DataColumn3)

        DataColumn4.ColumnName = "Fev"
        DataTable_Balancete.Columns.Add(DataColumn4)

        DataColumn5.ColumnName = "Mar"
        DataTable_Balancete.Columns.Add(DataColumn5)

        DataColumn6.ColumnName = "Abr"
        DataTable_Balancete.Columns.Add(DataColumn6)

        DataColumn7.ColumnName = "Mai"
        DataTable_Balancete.Columns.Add(DataColumn7)

        DataColumn8.ColumnName = "Jun"
        DataTable_Balancete.Columns.Add(DataColumn8)

        DataColumn9.ColumnName = "Jul"
        DataTable_Balancete.Columns.Add(DataColumn9)

        DataColumn10.ColumnName = "Ago"
        DataTable_Balancete.Columns.Add(DataColumn10)

        DataColumn11.ColumnName = "Set"
        DataTable_Balancete.Columns.Add(DataColumn11)

        DataColumn12.ColumnName = "Out"
        DataTable_Balancete.Columns.Add(DataColumn12)

        DataColumn13.ColumnName = "Nov"
        DataTable_Balancete.Columns.Add(DataColumn13)

        DataColumn14.ColumnName = "Dez"
        DataTable_Balancete.Columns.Add(DataColumn14)

        PbAguarde.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Returns True only when every step finishes. Any exception is shown and logged through
    ''' UsarCLS and the result stays False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' The routine, form and program names are set before the work so that
        ' MontaMsgErro/MontaInsertErro calls made afterwards carry this context.
        UsarCLS.RotinaErro = "PageLoad1"
        Try

            UsarCLS.FormularioProgramaErro = "Relatorio Comissoes"
            UsarCLS.ExeProgramaErro = "TalraRel"

            LimpaCampos()

            Me.Cursor = Cursors.WaitCursor
            ' The date fields stay disabled while the store list loads and are enabled again once
            ' it is done.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store license the store panel is hidden, and
            ' AdicionaDadosBalancete falls back to UsarCLS.ConfigLoja as the only store.
            If Licenca_Multilojas Then

                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            MarcaDesmarca()
            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Resets the year through AjustaAno and hides the wait picture. FechaTela calls it as well,
    ''' just before closing.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            AjustaAno(txtDataInicio)
            PbAguarde.Visible = False

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Any exception while closing is swallowed, so the click never surfaces an error.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try

            FechaTela()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form through FechaTela, so the fields are reset first just as with the
    ''' menu button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try


            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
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


    Private Sub PbMenuOperacoes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoes.Click

    End Sub

    ''' <summary>
    ''' PageLoad returning False means loading failed and was already reported, so the form closes
    ''' at once.
    ''' </summary>
    Private Sub FRM_RelatorioComprasProdutosMensal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not PageLoad() Then
            Me.Close()
            Exit Sub
        End If

        Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    ''' <summary>
    ''' Every click rebuilds the whole report from the database with the current year, stores and
    ''' bonus filters.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        AdicionaDadosBalancete()

    End Sub

    ''' <summary>
    ''' After any regrouping of the store grid, every group is expanded again so all store rows stay
    ''' visible.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Prints or previews GridControl2 through a DevExpress PrintableComponentLink. The title, the
    ''' two date texts and the logo image are stored in shared fields before CreateDocument, which
    ''' is when the link raises CreatePageHeaderArea.
    ''' </summary>
    Public Sub ImprimeCompras()
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
        Else
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim Hard As PageHeaderFooter
            Dim footer As PageFooterArea
            Dim tabe As BrickGraphics

            Try
                Dim Storage As New PrintingSystem
                Dim Link As New PrintableComponentLink(Storage)

                Link.Component = GridControl2

                TituloRelatorio = "Compras Mensal de Produtos"
                arzDataUmRelatorio = txtDataInicio.Text
                arzDataDoisRelatorio = txtDataFim.Text

                AddHandler Link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
                footer = New PageFooterArea
                ' DevExpress replaces [Page #] and [Pages #] with the current page number and the
                ' page count when the pages are built.
                footer.Content.Add("Página [Page #] of [Pages #]")


                footer.LineAlignment = BrickAlignment.Near
                Hard = New PageHeaderFooter(Nothing, footer)
                Figura = PictureBox1.Image


                Link.PageHeaderFooter = Hard
                ' These margins use the printing margin unit of hundredths of an inch; the 110 top
                ' margin leaves room for the custom page header.
                Link.Margins.Bottom = 70
                Link.Margins.Top = 110
                Link.Margins.Left = 10
                Link.Margins.Right = 10

                Link.Landscape = True
                Link.PrintingSystem.ShowMarginsWarning = False
                ' The document must be created before the preview. ShowPreviewDialog is modal, so
                ' both objects are disposed only after the user closes the preview.
                Link.CreateDocument()
                Link.ShowPreviewDialog()
                Storage.Dispose()
                Link.Dispose()

            Catch ex As Exception
                MsgBox("Erro: " & ex.Message)
            End Try
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End If

    End Sub

    Private Sub FRM_RelatorioComprasProdutosMensal_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The first paint of the form moves focus to the year field.
        Try
            ' Unhooking the handler first keeps later repaints from pulling focus back to the year
            ' field.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComprasProdutosMensal_Paint
            txtDataInicio.Focus()


        Catch ex As Exception

        End Try

    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub

    Public Sub MarcaDesmarca()
        Dim NL As Integer
        For NL = 0 To GridView5.DataRowCount - 1
            GridView5.SetRowCellValue(NL, "Marcar", MarcarTodos)
        Next
        If MarcarTodos = True Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
        Else
            btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True
        End If
    End Sub

    Private Sub PbMenuImprimeCompras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeCompras.Click
        ImprimeCompras()
    End Sub

    Private Sub txtDataInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PowerButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton7.Click

    End Sub

    Private Sub ChkPeriodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Export uses a fixed default folder and file name plus a file-type filter. An exception only
    ''' restores the cursor and is not reported.
    ''' </summary>
    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            Else
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")

            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Same empty-grid check as printing. It exports GridView2 as text with the same default folder
    ''' and file name pattern.
    ''' </summary>
    Private Sub PbMenuExportarTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
        Else
            Try
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            Catch ex As Exception
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' HTML export follows the same pattern as the text export; on error it only restores the
    ''' cursor.
    ''' </summary>
    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
        Else
            Try
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.html", "Arquivos Texto (*.html)|*.html")

            Catch ex As Exception
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds two store filters. SelecaoLojasC uses the R alias for the outer query, and
    ''' SelecaoLojas is the same text with every "R." removed, for the subqueries whose table has no
    ''' alias. Example: stores 1 and 3 ticked gives "(R.Loja =1 or R.Loja =3)" and "(Loja =1 or Loja
    ''' =3)".
    ''' </summary>
    Public Function AdicionaDadosBalancete()

        SelecaoLojasC = ""
        SelecaoLojas = ""
        If Licenca_Multilojas Then
            Dim NL As Integer
            For NL = 0 To GridView5.DataRowCount - 1
                ' A row counts as ticked only when the display text of its Marcar cell is exactly
                ' "Checked".
                If GridView5.GetRowCellDisplayText(NL, "Marcar") = "Checked" Then
                    If SelecaoLojasC = "" Then
                        SelecaoLojasC = "(R.Loja =" & GridView5.GetRowCellDisplayText(NL, "Código Loja")
                    Else
                        SelecaoLojasC = SelecaoLojasC & " or R.Loja =" & GridView5.GetRowCellDisplayText(NL, "Código Loja")
                    End If

                End If
            Next

        Else
            SelecaoLojasC = "(R.Loja =" & UsarCLS.ConfigLoja
        End If

        ' SelecaoLojasC can only be empty in multi-store mode with no row ticked. The query is
        ' skipped and focus moves to the store grid.
        If SelecaoLojasC = "" Then
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()


            MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            GridControlLojas.Focus()
            Exit Function

        End If
        ' The closing parenthesis is added here, once, because both branches above leave the group
        ' open.
        SelecaoLojasC = SelecaoLojasC & ")"
        SelecaoLojas = Replace(SelecaoLojasC, "R.", "")

        PbAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        ' Val reads only the leading number, so "2023x" gives "2023" and a non-numeric text gives
        ' "0". The result is inserted directly into the year comparisons.
        Dim Ano As String = CStr(Val(txtDataInicio.Text))

        Dim Ano2 As String = "11"
        Dim Seleciona As String = ""
        Dim A As String = ""

        ' A bonus filter applies only when exactly one of the two boxes is ticked; with both or
        ' neither, only deleted rows are excluded. A always ends in "and " so it can prefix the
        ' next condition.
        If ChkBonificados.Checked And ChkNaoBonificados.Checked = False Then
            A = "Bonificado=1 and Deletado=0 and "
        ElseIf ChkBonificados.Checked = False And ChkNaoBonificados.Checked Then
            A = "Bonificado=0 and Deletado=0 and "
        Else
            A = "Deletado=0 and "
        End If

        ' Each month column is a correlated subquery that sums Valor for the same product, store,
        ' group and subgroup as the outer row, limited to that year and month. COALESCE turns a
        ' month with no purchases into 0, and Total repeats the filter without the month. The
        ' quoted aliases Jan…Dez are the names the footer drawing code checks.
        Seleciona = "Select R.Loja, R.[Código Produto],[Nome Produto],R.Grupo,R.Subgrupo," & _
            "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & A & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=1 and [Código Produto]=R.[Código Produto] and " & SelecaoLojas & " And Loja = R.Loja AND Grupo=R.Grupo AND Subgrupo=R.Subgrupo) 'Jan'," & _
            "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & A & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=2 and [Código Produto]=R.[Código Produto] and " & SelecaoLojas & " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Fev'," & _
            "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & A & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=3 and [Código Produto]=R.[Código Produto] and " & SelecaoLojas & " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Mar'," & _
            "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & A & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=4 and [Código Produto]=R.[Código Produto] and " & SelecaoLojas & " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Abr'," & _
            "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & A & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=5 and [Código Produto]=R.[Código Produto] and " & SelecaoLojas & " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Mai'," & _
            "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & A & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=6 and [Código Produto]=R.[Código Produto] and " & SelecaoLojas & " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Jun'," & _
            "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & A & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=7 and [Código Produto]=R.[Código Produto] and " & SelecaoLojas & " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Jul'," & _
            "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & A & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=8 and [Código Produto]=R.[Código Produto] and " & SelecaoLojas & " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Ago'," & _
            "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & A & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=9 and [Código Produto]=R.[Código Produto] and " & SelecaoLojas & " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo) 'Set'," & _
            "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & A & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=10 and [Código Produto]=R.[Código Produto] and " & SelecaoLojas & " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo)'Out'," & _
            "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & A & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=11 and [Código Produto]=R.[Código Produto] and " & SelecaoLojas & " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo)'Nov'," & _
            "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & A & " [Valor]>0 and year([Data Entrega])=" & Ano & " and month([Data Entrega])=12 and [Código Produto]=R.[Código Produto] and " & SelecaoLojas & " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo)'Dez'," & _
            "(Select COALESCE(sum([Valor]),0) from [Pedidos Compras Entregues] Where " & A & " [Valor]>0 and year([Data Entrega])=" & Ano & " and [Código Produto]=R.[Código Produto] and " & SelecaoLojas & " And Loja = R.Loja AND Grupo=R.Grupo AND  Subgrupo=R.Subgrupo)'Total' "
        Seleciona = Seleciona & " from [Pedidos Compras Entregues] R "
        ' As a LEFT OUTER JOIN, it keeps every purchase row even when the product has no Estoque
        ' record for that store.
        Seleciona = Seleciona & " LEFT OUTER JOIN Estoque ON R.[Código Produto] = Estoque.[Código Produto] AND R.Loja = Estoque.Loja "

        ' Prefixing "R." to A qualifies only its first column, e.g. "R.Bonificado=1 and Deletado=0
        ' and". Only products with at least one positive Valor in that year for the selected
        ' stores produce an outer row.
        Seleciona = Seleciona & " Where R." & A & " R.[Valor]>0 and year(R.[Data Entrega])=" & Ano & "  and " & SelecaoLojasC & ""
        ' Grouping collapses the purchase rows to one row per store, product, name, group and
        ' subgroup, and the subqueries fill that row's monthly values.
        Seleciona = Seleciona & " GROUP BY R.Loja, R.[Código Produto],[Nome Produto],R.Grupo,R.Subgrupo "


        ' The exact SQL text is written to a file on every run before it executes.
        Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Seleciona)

        ' When loading fails, the method stops with the wait picture hidden and the cursor
        ' restored.
        If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, Seleciona, UsarCLS.TemWEB) Then
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Exit Function
        End If


        Me.Cursor = Cursors.Default
        ' An empty result is reported and focus returns to the year field for another try.
        If GridView2.DataRowCount = 0 Then
            MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            txtDataInicio.Focus()
        End If

        PbAguarde.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()
        PbAguarde.Visible = False


    End Function

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click

    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' For month columns only, the footer summary text is parsed with UsarCLS.CDblMister. A
    ''' negative value gets the footerApp appearance, while Total and the other columns keep the
    ''' default look.
    ''' </summary>
    Private Sub GridView2_CustomDrawFooterCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView2.CustomDrawFooterCell
        Dim NomeColuna As String = e.Column.FieldName
        Dim Valor As Double


        If NomeColuna = "Jan" OrElse NomeColuna = "Fev" OrElse NomeColuna = "Mar" _
            OrElse NomeColuna = "Abr" OrElse NomeColuna = "Mai" OrElse _
            NomeColuna = "Jun" OrElse NomeColuna = "Jul" OrElse NomeColuna = "Ago" OrElse NomeColuna = "Set" OrElse NomeColuna = "Out" OrElse _
             NomeColuna = "Nov" OrElse NomeColuna = "Dez" Then

            Valor = UsarCLS.CDblMister(e.Column.SummaryText)

            If Valor < 0 Then

                AppearanceHelper.Apply(e.Appearance, footerApp)
            End If

        End If
    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding all store groups. ExpandirLojas
    ''' remembers which was done last; a left click does nothing here.
    ''' </summary>
    Private Sub GridControlLojas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridControlLojas.MouseDown
        Try

            If e.Button = MouseButtons.Right Then

                If ExpandirLojas Then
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
End Class
