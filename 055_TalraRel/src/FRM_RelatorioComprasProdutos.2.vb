' Builds a report of delivered purchase orders summed per product over a date range and the
' selected stores, then prints or exports it. Load resets the dates, fills the store grid when the
' multi-store licence is on, applies the first mark-all toggle and sets the result grid's
' grouping. Filtrar turns the checked stores, dates and checkboxes into one SQL statement and
' loads it into GridControl1, shown through GridView2. Changing the supplier or bonus checkbox
' regroups the grid and discards loaded results, so Filtrar must run again. Print and export read
' the loaded grid and stop when it has no rows.
Imports FuncoesSelleRio.FuncoesDados
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Math
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports FuncoesSelleRio.FuncoesDados.UsarCLS
Imports FuncoesSelleRio.FuncoesFusoHorario
Imports System.Security
Imports System.Security.Cryptography
Imports Interop.SHDocVw

Partial Public Class FRM_RelatorioComprasProdutos
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    Private Function PageLoad() As Boolean

        UsarCLS.RotinaErro = "PageLoad1"
        ' Starts as False so any exception leaves a failed result, which makes the Load handler
        ' close the form.
        PageLoad = False

        Try

            UsarCLS.FormularioProgramaErro = "Relatorio Compras Produtos"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            Me.LimpaCampos()
            Me.Cursor = Cursors.WaitCursor
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the licence the store panel is hidden and Filtrar filters on
            ' UsarCLS.ConfigLoja alone.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                Me.OutlookPanelLojas.Visible = False
            End If


            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Runs after the store grid is filled so the current MarcarTodos value reaches every
            ' loaded row; it also flips the flag and the button caption.
            MarcaDesmarca()

            Me.ConfiguraFornecedor()
            Me.Cursor = Cursors.Default
            PageLoad = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub LimpaCampos()

        Try

            ' The short date string converts back to a Date with no time part, so both editors
            ' hold today at midnight.
            Me.txtDataInicio.DateTime = Now().ToShortDateString()
            Me.txtDataFim.DateTime = Now().ToShortDateString()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only after the query loads, even when it finds no rows; an invalid period, no
    ''' checked store or a failed load exits early and returns False.
    ''' </summary>
    Private Function Filtrar() As Boolean

        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Filtrar = False

        Try

            Me.Cursor = Cursors.WaitCursor

            If Not UsarCLS.VerificaPeriodoValido(Me.txtDataInicio.Text, Me.txtDataFim.Text) Then
                Me.Cursor = Cursors.Default
                Me.txtDataInicio.Focus()
                Exit Function
            End If

            SelecaoLojasC = ""
            SelecaoLojas = ""
            If Licenca_Multilojas = True Then
                ' Joins each checked store code with " or ". Example: stores 1 and 3 checked give
                ' "(C.Loja =1 or C.Loja =3", and the closing parenthesis is added after the loop.
                For I As Integer = 0 To Me.GridView5.DataRowCount - 1
                    ' A row counts as chosen only when the Marcar cell's display text is exactly
                    ' "Checked".
                    If Me.GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & Me.GridView5.GetRowCellDisplayText(I, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & Me.GridView5.GetRowCellDisplayText(I, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja
            End If

            ' Can only be empty in multi-store mode, since the single-store branch always sets a
            ' condition.
            If SelecaoLojasC = "" Then
                Me.Cursor = Cursors.Default
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Me.GridControlLojas.Focus()
                Exit Function
            End If

            SelecaoLojasC += ")"
            ' Rewrites the alias to the real table name, so "(C.Loja =1)" becomes "([Pedidos
            ' Compras Entregues].Loja =1)". Only this rewritten form goes into the query below.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "[Pedidos Compras Entregues].")
            Me.PbAguarde.Visible = True

            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Pads the start to 00:00:00 and the end to 23:59:59 so both days are fully included.
            ' Each result is concatenated as the first argument of convert(DATETIME, …, 102), so
            ' it must already be a SQL literal.
            arzDataUmRelatorio = Formata_DataRelatorios_Dados_ST(Me.txtDataInicio.Text, " 00:00:00")
            arzDataDoisRelatorio = Formata_DataRelatorios_Dados_ST(Me.txtDataFim.Text, " 23:59:59")

            Dim arzComandoProdutos As String
            Dim arzAgrupamentoProdutos As String

            ' Adding Fornecedor must happen in the select list and the group-by list together,
            ' because every non-aggregated select column has to appear in GROUP BY. Valor is the
            ' sum of delivered quantity times price per group.
            If Me.ChkFornecedor.Checked = True Then
                ' ISNULL shows 'PRODUTO DELETADO' where the left join finds no stock row and the
                ' name is null.
                arzComandoProdutos = "[Pedidos Compras Entregues].[Código Produto],ISNULL([Nome Produto], 'PRODUTO DELETADO') [Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo,[Pedidos Compras Entregues].Fornecedor,sum([Quantidade Entregue]) 'Quantidade',sum([Quantidade Entregue]*preço) 'Valor' "
                arzAgrupamentoProdutos = "[Pedidos Compras Entregues].[Código Produto],[Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo,[Pedidos Compras Entregues].Fornecedor"
            Else
                arzComandoProdutos = "[Pedidos Compras Entregues].[Código Produto],ISNULL([Nome Produto], 'PRODUTO DELETADO') [Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo,sum([Quantidade Entregue]) 'Quantidade',sum([Quantidade Entregue]*preço) 'Valor' "
                arzAgrupamentoProdutos = "[Pedidos Compras Entregues].[Código Produto],[Nome Produto],[Unidade Compra],[Pedidos Compras Entregues].Grupo,[Pedidos Compras Entregues].Subgrupo"
            End If


            Dim arzComando As String = ""

            arzComando += "select  " & arzComandoProdutos

            arzComando += " From [Pedidos Compras Entregues] "
            ' Matches on product code and store, so each delivered line takes the stock row of its
            ' own store, and lines with no stock row are kept.
            arzComando += " LEFT OUTER JOIN"
            arzComando += " Estoque ON [Pedidos Compras Entregues].[Código Produto] = Estoque.[Código Produto] AND [Pedidos Compras Entregues].Loja = Estoque.Loja"
            arzComando += " Where "

            ' Only one box checked adds a Bonificado condition; both or neither leave it out. Each
            ' branch ends with "and" so the Deletado clause can follow.
            If Me.ChkBonificados.Checked = True And Me.ChkNaoBonificados.Checked = False Then
                arzComando += " Bonificado=1 and "
            ElseIf Me.ChkBonificados.Checked = False And Me.ChkNaoBonificados.Checked = True Then
                arzComando += " Bonificado=0 and "
            End If

            arzComando += "  Deletado=0 and [Data Entrega]>= (convert(DATETIME," + arzDataUmRelatorio + ",102)) AND [Data Entrega]<= (convert(DATETIME," + arzDataDoisRelatorio + ",102)) and " + SelecaoLojas


            arzComando += " group by " & arzAgrupamentoProdutos

            ' Writes the finished SQL to a fixed local file before it is run.
            Grava_Arquivo_Texto("c:\ms\sellerionet\comando.txt", arzComando)
            ' On a failed load, hides the progress image and returns False with no message here.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, arzComando, UsarCLS.TemWEB) Then
                Me.PbAguarde.Visible = False
                Me.Cursor = Cursors.Default
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            ' An empty result still counts as success and only informs the user.
            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Me.txtDataInicio.Focus()
            End If

            Filtrar = True
            Me.PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets both dates before closing; any exception is swallowed, so closing never reports an
    ''' error.
    ''' </summary>
    Private Sub FechaTela()

        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoes.Click
    End Sub

    Private Sub FRM_RelatorioComprasProdutos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A failed PageLoad closes the form before it is used.
        If Not (Me.PageLoad) Then
            Me.Close()
            Exit Sub
        End If

        Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub LimpaProdutos()
        ' Unbinds the result grid, so the print and export checks see zero rows.
        GridControl1.DataSource = Nothing
    End Sub


    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        ' Expands every group after grouping changes so product rows stay visible without manual
        ' expansion.
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Me.Filtrar()
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Me.GridView5.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Refuses to print an empty grid, then builds a preview with the page header handler and a
    ''' page-number footer.
    ''' </summary>
    Public Sub ImprimeProdutos()

        If Me.GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Try

            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            link.Component = Me.GridControl1

            TituloRelatorio = "Compra de produtos"
            ' Overwrites the SQL-formatted values Filtrar stored in these fields with the dates as
            ' typed, before the document is created.
            arzDataUmRelatorio = Me.txtDataInicio.Text
            arzDataDoisRelatorio = Me.txtDataFim.Text

            AddHandler link.CreatePageHeaderArea, New DevExpress.XtraPrinting.CreateAreaEventHandler(AddressOf Link_CreatePageHeaderArea)
            Dim PageFooter As New DevExpress.XtraPrinting.PageFooterArea
            ' XtraPrinting fills [Page #] with the current page number and [Pages #] with the page count.
            PageFooter.Content.Add("Página [Page #] of [Pages #]")
            PageFooter.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim PageHeaderFooter As DevExpress.XtraPrinting.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooter)

            Figura = Me.PictureBox1.Image
            link.PageHeaderFooter = PageHeaderFooter

            link.Margins.Bottom = 70
            link.Margins.Top = 110
            link.CreateDocument()
            ' The preview dialog is modal, so the printing system and link are disposed only after
            ' it closes.
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub FRM_RelatorioComprasProdutos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' A Static local keeps its value between Paint calls, so focus moves to the start date
            ' only on the first paint.
            Static FocoInicialFeito As Boolean = False
            If Not FocoInicialFeito Then
                FocoInicialFeito = True
                Me.txtDataInicio.Focus()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub

    Public Sub MarcaDesmarca()

        For I As Integer = 0 To Me.GridView5.DataRowCount - 1
            Me.GridView5.SetRowCellValue(I, "Marcar", MarcarTodos)
        Next
        If MarcarTodos = True Then
            Me.btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
        Else
            Me.btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True
        End If

    End Sub

    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Me.ImprimeProdutos()
    End Sub
    Private Sub txtDataInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    Private Sub PowerButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton7.Click

    End Sub

    Private Sub ChkPeriodo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFornecedor.CheckedChanged

        Me.ConfiguraFornecedor()

    End Sub

    ''' <summary>
    ''' Clears the data source first, so loaded results are always dropped. Groups by supplier,
    ''' group and subgroup when the supplier box is checked, otherwise by group and subgroup.
    ''' </summary>
    Public Sub ConfiguraFornecedor()


        Me.PbAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        GridControl1.DataSource = Nothing


        If ChkFornecedor.Checked = True Then

            ColFornecedor.Visible = True
            ' Clearing the grouping before setting indexes keeps no column from the previous
            ' layout in the group order.
            GridView2.ClearGrouping()
            ColFornecedor.GroupIndex = 0
            ColFornecedor.Group()

            ColGrupo.GroupIndex = 1
            ColGrupo.Group()

            ColSubgrupo.GroupIndex = 2
            ColSubgrupo.Group()

            ColFornecedor.Visible = False
            ColSubgrupo.Visible = False

            ColCodigo.OptionsColumn.AllowMove = False
            ColProduto.OptionsColumn.AllowMove = False
            ColQuantidade.OptionsColumn.AllowMove = False
            ColValor.OptionsColumn.AllowMove = False

            ColValor.OptionsFilter.AllowFilter = False

            ' Grouped columns are hidden from the body, since their values already appear in the
            ' group rows.
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()

        Else

            ' Supplier grouping is removed and the column hidden, because the query without the
            ' supplier box returns no Fornecedor field.
            ColFornecedor.UnGroup()
            ColFornecedor.Visible = False

            GridView2.ClearGrouping()
            ColGrupo.GroupIndex = 0
            ColGrupo.Group()
            ColSubgrupo.GroupIndex = 1
            ColSubgrupo.Group()


            ColSubgrupo.Visible = False

            ColCodigo.OptionsColumn.AllowMove = False
            ColProduto.OptionsColumn.AllowMove = False
            ColQuantidade.OptionsColumn.AllowMove = False
            ColValor.OptionsColumn.AllowMove = False

            ColValor.OptionsFilter.AllowFilter = False

            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()

        End If

        Me.PbAguarde.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()
    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click

        Try

            ' Every export handler stops on an empty grid. Excel exports from GridControl1, text
            ' and HTML from GridView2, each with a fixed default folder and file name.
            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosCompraProdutos.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
            ' Only the Excel export shows and logs errors; the text and HTML handlers just reset
            ' the cursor.
            Me.Cursor = Cursors.Default
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click


        If Me.GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If

        Try
            ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosCompraProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click


        If Me.GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If

        Try
            ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosCompraProdutos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    Private Sub ChkBonificados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBonificados.CheckedChanged
        ' Also runs the regrouping, which drops loaded results even though the grouping does not
        ' depend on this box.
        Me.ConfiguraFornecedor()

    End Sub

    Private Sub GridControlLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControlLojas.Click

    End Sub

    Private Sub GridView5_MasterRowCollapsed(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomMasterRowEventArgs) Handles GridView5.MasterRowCollapsed


    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown

        Try
            ' A right click toggles all store groups between collapsed and expanded, with
            ' ExpandirLojas holding the current state.
            If e.Button = MouseButtons.Right Then
                If Me.ExpandirLojas = True Then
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

End Class
