' Sets up and prints a product consumption analysis shown in GridControl2 on a DevExpress form. On
' load the skin assembly is registered and PageLoad resets the date range, the checkboxes and the
' code-range fields, then calls ConfiguraColuna. If PageLoad returns False, the form closes
' itself. PreparaDataset rebuilds dt3 and ds3 with the report's column names. PrintRelatorioFRM
' wraps the grid in a printable link, sets the title, header handler, footer and margins, shows a
' preview, then disposes the link and its printing system.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.METODOS_FISCAIS
Imports Controles
Imports RenbeTia
Imports ClassesDraveDex
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports Telas
Imports ClassesDraveDex.Enumeradores
Imports RenroNex
Imports IntegracaoSocioTorcedor
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports System.Math
Imports RalreTix.Models

Partial Public Class FRM_Relatorio_Analise_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any exception here, including one from skin registration, is caught silently, and PageLoad
    ''' then does not run.
    ''' </summary>
    Private Sub FRM_RelatorioBalancete_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

            ' PageLoad returns False only when one of its steps threw, and that error has already
            ' been shown and logged before the form closes.
            If PageLoad() = False Then
                CloseFRM()
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Function PageLoad() As Boolean
        Dim ret As Boolean = False

        Try

            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Analise Produto"
            ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Office"

            Me.Cursor = Cursors.WaitCursor

            LimpaTxtTela()

            ' The date editors are disabled here and enabled again a few lines below, so after
            ' PageLoad they end up enabled whatever chkPeriodo's state.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            chkPeriodo.Checked = False
            chkEntradaDetalhada.Checked = False
            chkSaidaDetalhada.Checked = False

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            CarregandoTela = False
            chkTotalizadoParcial.Checked = False

            ' The code range starts off, with both code fields read-only and holding
            ' FuncoesDados.Nullo until the range checkbox is used.
            chkIntervaloCodigos.CheckState = CheckState.Unchecked
            txtCodigoInicio.ReadOnly = True : txtCodigoInicio.Text = FuncoesDados.Nullo
            txtCodigoFim.ReadOnly = True : txtCodigoFim.Text = FuncoesDados.Nullo

            ConfiguraColuna()

            Me.Cursor = Cursors.Default

            ret = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Runs on both the success and the failure path, so an exception cannot leave the wait
            ' cursor showing.
            Me.Cursor = Cursors.Default
        End Try
        Return ret
    End Function

    Private Function PreparaDataset() As Boolean
        Dim ret As Boolean = False
        Try
            ' Both objects are replaced on every call, so any earlier table and its rows are
            ' discarded rather than reused.
            dt3 = New DataTable
            ds3 = New DataSet
            Dim dc As DataColumn = New DataColumn
            Dim dc1 As DataColumn = New DataColumn
            Dim dc3 As DataColumn = New DataColumn
            Dim dc4 As DataColumn = New DataColumn
            Dim dc5 As DataColumn = New DataColumn
            Dim dc6 As DataColumn = New DataColumn
            Dim dc7 As DataColumn = New DataColumn
            Dim dc8 As DataColumn = New DataColumn
            Dim dc9 As DataColumn = New DataColumn
            Dim dc10 As DataColumn = New DataColumn
            Dim dc11 As DataColumn = New DataColumn
            Dim dc12 As DataColumn = New DataColumn
            Dim dc13 As DataColumn = New DataColumn
            Dim dc14 As DataColumn = New DataColumn
            Dim dc15 As DataColumn = New DataColumn
            Dim dc17 As DataColumn = New DataColumn
            Dim dc18 As DataColumn = New DataColumn
            Dim dc19 As DataColumn = New DataColumn
            Dim dc20 As DataColumn = New DataColumn
            Dim dc21 As DataColumn = New DataColumn
            Dim dc22 As DataColumn = New DataColumn
            Dim dc23 As DataColumn = New DataColumn

            ds3.Tables.Clear()

            dt3.TableName = "Tabela"

            ' Columns get their ordinal positions from the order of these Add calls, not from the
            ' dc numbering. None sets a DataType, so each defaults to String and holds values as
            ' text.
            dc.ColumnName = "Código Produto"
            dt3.Columns.Add(dc)

            dc21.ColumnName = "Nome Produto"
            dt3.Columns.Add(dc21)

            dc22.ColumnName = "Data Inicial"
            dt3.Columns.Add(dc22)

            dc23.ColumnName = "Estoque Inicial"
            dt3.Columns.Add(dc23)

            dc1.ColumnName = "Compras"
            dt3.Columns.Add(dc1)

            dc5.ColumnName = "Estoque Final"
            dt3.Columns.Add(dc5)

            dc6.ColumnName = "Consumo"
            dt3.Columns.Add(dc6)

            dc7.ColumnName = "Valor Consumo"
            dt3.Columns.Add(dc7)

            dc3.ColumnName = "Consumo Sistema"
            dt3.Columns.Add(dc3)

            dc4.ColumnName = "Desvio"
            dt3.Columns.Add(dc4)


            dc8.ColumnName = "Valor Desvio"
            dt3.Columns.Add(dc8)

            dc9.ColumnName = "Entrada Loja"
            dt3.Columns.Add(dc9)

            dc10.ColumnName = "Saida Loja"
            dt3.Columns.Add(dc10)

            dc11.ColumnName = "Entrada Estoque"
            dt3.Columns.Add(dc11)

            dc12.ColumnName = "Saida Estoque"
            dt3.Columns.Add(dc12)

            dc13.ColumnName = "Almoxarifado"
            dt3.Columns.Add(dc13)

            dc14.ColumnName = "Unidade"
            dt3.Columns.Add(dc14)

            dc17.ColumnName = "Data Final"
            dt3.Columns.Add(dc17)

            dc18.ColumnName = "Grupo"
            dt3.Columns.Add(dc18)

            dc19.ColumnName = "SubGrupo"
            dt3.Columns.Add(dc19)

            dc20.ColumnName = "Fornecedor"
            dt3.Columns.Add(dc20)

            ' Reached only after all 21 columns were added; any failure returns False with the
            ' error shown and logged.
            ret = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return ret
    End Function


    Private Sub LimpaTxtTela()
        Try
            ' Formatting Now as a short date and parsing it back drops the time of day. For
            ' example, 14:35 becomes 00:00 of the same day, so both ends of the range start at
            ' midnight.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.DateTime = CDate(Now.ToShortDateString)
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Unbinds the grid by clearing its DataSource; any exception is ignored and the method just
    ''' returns.
    ''' </summary>
    Private Sub ClearDataSourceGrade()
        Try
            GridControl2.DataSource = Nothing
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Escape closes the form, and e.Handled is left False.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            End If
        Catch
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch
            Exit Sub
        End Try
    End Sub

    Private Function PrintRelatorioFRM() As Boolean
        Dim ret As Boolean = False
        Dim brickGraphics1 As BrickGraphics

        Try

            ' An empty grid shows a message and returns False before any printing object is
            ' created.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Return ret
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim link110 As New DevExpress.XtraPrinting.PrintableComponentLink(New PrintingSystem())
            link110.Component = Me.GridControl2

            ' With a multi-store licence, the store from ArmazenaLojaExporta is appended with "LJ"
            ' replaced. For example, "LJ03" gives "Analise de CMV Loja:03".
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Analise de CMV"
            Else
                TituloRelatorio = "Analise de CMV" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If


            ' Attached before CreateDocument so the header is drawn while the document is built.
            ' It is removed after the preview closes, so the link no longer points at this form's
            ' method.
            AddHandler link110.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim pageFooterArea1 As New PageFooterArea()
            ' [Page #] and [Pages #] are DevExpress placeholders filled with the current page
            ' number and the page count when the document is created.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = BrickAlignment.Near
            ' Only a footer is supplied; the header area is Nothing because the marginal header
            ' comes from the handler above.
            Dim PAGEHEADERFOOTER As New PageHeaderFooter(Nothing, pageFooterArea1)

            ' TituloRelatorio and Figura are shared fields, set before CreateDocument builds the
            ' pages.
            Figura = PictureBox1.Image

            link110.PageHeaderFooter = PAGEHEADERFOOTER

            link110.Margins.Bottom = 5
            link110.Margins.Top = 5
            link110.Margins.Left = 10
            link110.Margins.Right = 10
            link110.Landscape = True
            ' Suppresses the printing system's warning about margins lying outside the printable
            ' area, since these margins are very small.
            link110.PrintingSystem.ShowMarginsWarning = False
            link110.CreateDocument()
            ' The preview is modal, so the cleanup below runs only after the user closes it.
            link110.ShowPreviewDialog()
            RemoveHandler link110.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            ' The printing system reference is taken before the link is disposed and is then
            ' disposed separately.
            Dim ps110 As PrintingSystem = link110.PrintingSystem
            link110.Dispose()
            ps110.Dispose()

            ret = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return ret
    End Function


    Private Sub FRM_RelatorioBalancete_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Try
            ' Paint fires on every redraw, so focus goes to the start date only on the first
            ' repaint.
            Static focoInicial As Boolean
            If Not focoInicial Then
                focoInicial = True
                txtDataInicio.Focus()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs whenever grouping changes, so every group, including newly formed ones, is shown
    ''' expanded.
    ''' </summary>
    Private Sub GridView2_EndGrouping(sender As Object, e As EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

End Class
