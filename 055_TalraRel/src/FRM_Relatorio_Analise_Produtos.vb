' Runs a product analysis report form. Loading resets the date, period, detail and code-range
' filters and configures the grid columns, and a failed setup closes the form. PreparaDataset
' rebuilds the layout of the form-level dt3 and ds3. Printing renders whatever GridView2 currently
' shows in a landscape DevExpress preview. Each routine records its name in UsarCLS.RotinaErro
' before doing its work, so MontaMsgErro and MontaInsertErro report the right source.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
#Region " Importacoes "
#End Region

Partial Public Class FRM_Relatorio_Analise_Produto
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Método Load do Formuário "
    ''' <summary>
    ''' PageLoad returns False by default and after any exception, so a setup error ends with the
    ''' form closed instead of shown half-initialised.
    ''' </summary>
    Private Sub FRM_RelatorioBalancete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                CloseFRM()
            End If
        Catch ex As Exception
        End Try
    End Sub

    'Inicializa a tela
    Private Function PageLoad() As Boolean
        ' Assigning to the function name sets the default result; only the final Return True
        ' reports success.
        PageLoad = False
        ' Set first so that an error anywhere below is logged under this routine, together with
        ' the form and program names set next.
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Analise Produto"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            Me.Cursor = Cursors.WaitCursor

            LimpaTxtTela()

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            chkPeriodo.Checked = False
            chkEntradaDetalhada.Checked = False
            chkSaidaDetalhada.Checked = False

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            CarregandoTela = False

            chkTotalizadoParcial.Checked = False

            ' The code-range filter starts off, with both code boxes read-only and emptied until
            ' the range box is checked.
            chkIntervaloCodigos.CheckState = CheckState.Unchecked
            txtCodigoInicio.ReadOnly = True
            txtCodigoInicio.Text = Nullo
            txtCodigoFim.ReadOnly = True
            txtCodigoFim.Text = Nullo

            ConfiguraColuna()

            Me.Cursor = Cursors.Default

            Return True
        Catch ex As Exception
            ' Shows the message and writes it to the error log; the function then returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Builds a new table named "Tabela" with 21 report columns in display order. No column is
    ''' given a DataType, so by ADO.NET default each column holds strings.
    ''' </summary>
    Private Function PreparaDataset() As Boolean
        UsarCLS.RotinaErro = "PreparaDataset"
        Try
            PreparaDataset = False
            ' Fresh instances on each call discard the previous run's columns and rows instead of
            ' adding to them.
            dt3 = New DataTable
            ds3 = New DataSet

            Dim dc1 As New DataColumn
            Dim dc2 As New DataColumn
            Dim dc3 As New DataColumn
            Dim dc4 As New DataColumn
            Dim dc5 As New DataColumn
            Dim dc6 As New DataColumn
            Dim dc7 As New DataColumn
            Dim dc8 As New DataColumn
            Dim dc9 As New DataColumn
            Dim dc10 As New DataColumn
            Dim dc11 As New DataColumn
            Dim dc12 As New DataColumn
            Dim dc13 As New DataColumn
            Dim dc14 As New DataColumn
            Dim dc15 As New DataColumn
            Dim dc16 As New DataColumn
            Dim dc17 As New DataColumn
            Dim dc18 As New DataColumn
            Dim dc19 As New DataColumn
            Dim dc20 As New DataColumn
            Dim dc21 As New DataColumn
            Dim dc22 As New DataColumn

            ds3.Tables.Clear()
            dt3.TableName = "Tabela"

            dc1.ColumnName = "Código Produto"
            dt3.Columns.Add(dc1)
            dc2.ColumnName = "Nome Produto"
            dt3.Columns.Add(dc2)
            dc3.ColumnName = "Data Inicial"
            dt3.Columns.Add(dc3)
            dc4.ColumnName = "Estoque Inicial"
            dt3.Columns.Add(dc4)
            dc5.ColumnName = "Compras"
            dt3.Columns.Add(dc5)
            dc6.ColumnName = "Estoque Final"
            dt3.Columns.Add(dc6)
            dc7.ColumnName = "Consumo"
            dt3.Columns.Add(dc7)
            dc8.ColumnName = "Valor Consumo"
            dt3.Columns.Add(dc8)
            dc9.ColumnName = "Consumo Sistema"
            dt3.Columns.Add(dc9)
            dc10.ColumnName = "Desvio"
            dt3.Columns.Add(dc10)
            dc11.ColumnName = "Valor Desvio"
            dt3.Columns.Add(dc11)
            dc12.ColumnName = "Entrada Loja"
            dt3.Columns.Add(dc12)
            dc13.ColumnName = "Saida Loja"
            dt3.Columns.Add(dc13)
            dc14.ColumnName = "Entrada Estoque"
            dt3.Columns.Add(dc14)
            dc15.ColumnName = "Saida Estoque"
            dt3.Columns.Add(dc15)
            dc16.ColumnName = "Almoxarifado"
            dt3.Columns.Add(dc16)
            dc17.ColumnName = "Unidade"
            dt3.Columns.Add(dc17)
            dc18.ColumnName = "Data Final"
            dt3.Columns.Add(dc18)
            dc19.ColumnName = "Grupo"
            dt3.Columns.Add(dc19)
            dc20.ColumnName = "SubGrupo"
            dt3.Columns.Add(dc20)
            dc21.ColumnName = "Fornecedor"
            dt3.Columns.Add(dc21)
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function


    Private Sub LimpaTxtTela()
        Try
            ' Today's short date string is converted back to a Date, so both boxes hold today at
            ' midnight.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Detaching the data source leaves the grid with no rows, and PrintRelatorioFRM then refuses
    ''' to print.
    ''' </summary>
    Private Sub ClearDataSourceGrade()
        Try
            GridControl2.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    'estado melhor da função Esc, caso aperte esc, ele saia da tela de forma decente
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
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

#End Region

#Region " Imprimir Relatorio "

    'Imprime o Relatorio
    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True after the preview closes, and False when the grid is empty or printing fails.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        UsarCLS.RotinaErro = "PrintRelatorioFRM"
        Try
            PrintRelatorioFRM = False

            'caso não tenha dados no gride, a função é interrompida e volta para o cadastro normalmente.
            If GridView2.DataRowCount = 0 Then
                ' With no rows the user is warned and no document is built; the Finally block
                ' still resets the cursor.
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            ' Each call uses a new PrintingSystem that is disposed after the preview, so no print
            ' state carries over between runs.
            Dim PrintableComponentLink As DevExpress.XtraPrinting.PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            PrintableComponentLink.Component = GridControl2

            If Not Licenca_Multilojas Then
                TituloRelatorio = "Analise de CMV"
            Else
                ' With a multi-store licence the store is appended. For example,
                ' ArmazenaLojaExporta "LJ03" gives "Analise de CMV Loja:03".
                TituloRelatorio = "Analise de CMV" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' The shared header routine runs while CreateDocument builds the pages, after
            ' TituloRelatorio and Figura have been assigned below.
            AddHandler PrintableComponentLink.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea

            'instanciando o PageFooter somente para exibição, nao definiremos um centro
            Dim pageFooterArea As DevExpress.XtraPrinting.PageFooterArea = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are DevExpress placeholders, filled at render time with the
            ' current page number and the page count.
            pageFooterArea.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Passing Nothing for the header part leaves the page header to the
            ' CreatePageHeaderArea handler.
            Dim pageFooter As DevExpress.XtraPrinting.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea)

            Figura = PictureBox1.Image

            PrintableComponentLink.PageHeaderFooter = pageFooter

            ' The top margin is 110 against 70 at the bottom, giving the header area more room;
            ' the sides stay at 10 so the wide grid fits in landscape.
            PrintableComponentLink.Margins.Bottom = 70
            PrintableComponentLink.Margins.Top = 110
            PrintableComponentLink.Margins.Left = 10
            PrintableComponentLink.Margins.Right = 10
            PrintableComponentLink.Landscape = True

            ' Suppresses the printing system's prompt about margins outside the printable area,
            ' which these narrow side margins can trigger.
            PrintableComponentLink.PrintingSystem.ShowMarginsWarning = False
            PrintableComponentLink.CreateDocument()
            ' The preview is modal, so the disposal below runs only after the user closes it.
            PrintableComponentLink.ShowPreviewDialog()

            PrintableComponentLink.PrintingSystem.Dispose()
            PrintableComponentLink.Dispose()

            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FRM_RelatorioBalancete_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler unsubscribes itself, so focus moves to the start date only on the first
            ' paint and not on every repaint.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioBalancete_Paint
            ' The first paint of the form moves focus to the start date.
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' After any change to grouping, every group is expanded, so grouped rows stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub


#End Region

End Class
