' A production report form: the user picks a date range, the stores (only with a multi-store
' licence) and which dimensions to break totals down by, and the form shows summed quantities and
' values per product. Filtrar turns the checkboxes into a grouped SUM query over [Transferencia
' Estoques] joined to Estoque and loads the result into GridControl1. MarcandoGradeLoja turns the
' same checkboxes into grid group levels, column order and group summaries, and it runs whenever
' any option changes. Filtrar sets ArmazenaLojaExporta and ArmazenaDataExporta, and printing and
' the three exports read them for titles and file names, so those actions reflect the last filter
' run. CarregandoTela keeps MarcandoGradeLoja idle until PageLoad has set the defaults.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports System.ComponentModel

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.XtraMessageBox
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Partial Public Class FRM_Relatorio_Producao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If PageLoad reports failure, the form closes before it is shown.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            ' Lets pending window messages, such as the first paint, run before Load returns.
            Application.DoEvents()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes. Any exception is reported through UsarCLS
    ''' and leaves the result False, which makes the Load handler close the form. The Finally clears
    ''' CarregandoTela even on failure, so the option handlers work afterwards.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' The routine name and the form and program labels are stored on UsarCLS before any work,
        ' ahead of the error calls in the Catch block.
        UsarCLS.RotinaErro = "PageLoad1"

        Try

            UsarCLS.FormularioProgramaErro = "Relatorio de Producao"
            UsarCLS.ExeProgramaErro = "TalraRel"
            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor
            ' The date editors stay disabled while the defaults and store grid are being set up,
            ' and are enabled again below.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With a multi-store licence the store option is shown and ticked and the store grid
            ' is filled. Without it, the store choice and its panel are hidden, and Filtrar falls
            ' back to UsarCLS.ConfigLoja.
            If Licenca_Multilojas = True Then
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If

            ' Defaults group by date, group, subgroup and unit price (plus store when licensed).
            ' Operator, production code and both totalizers start off. Each assignment raises
            ' CheckedChanged, which reaches MarcandoGradeLoja.
            chkData.Checked = True
            chkOperador.Checked = False
            chkProducao.Checked = False
            chkGrupo.Checked = True
            chkSubgrupo.Checked = True
            chkPrecoUn.Checked = True
            chkTotalizadorQtde.Checked = False
            chkTotalizadorValor.Checked = False

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Sets every store row to the current ArmazenaMarcado value, then flips the flag and
            ' the button caption.
            MarcaDesmarcaLoja()
            ' Cleared here so the explicit MarcandoGradeLoja call that follows lays out the grid
            ' once with the final defaults.
            CarregandoTela = False
            MarcandoGradeLoja()

            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            CarregandoTela = False
        End Try

    End Function

    ''' <summary>
    ''' Sets both dates to today, so the default range is a single day.
    ''' </summary>
    Private Sub LimpaTxtTela()

        Try

            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True once the query has loaded, including when it returns no rows. It returns False
    ''' on an invalid period, when no store is chosen, on a grid load failure or on an exception.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        UsarCLS.RotinaErro = "Filtrar"

        Dim sql, DataIni, DataFin As String
        Dim ContaReg As Integer

        Try
            ' An invalid period refocuses the start date and returns before anything is queried.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Both store filters are rebuilt on every run, so stores from an earlier run cannot
            ' carry over.
            SelecaoLojasC = ""
            SelecaoLojas = ""

            Me.Cursor = Cursors.WaitCursor

            ' Builds an OR chain and an export tag. Example: stores 1 and 3 ticked give "(T.Loja =
            ' 1 OR T.Loja = 3" and "LJ01-03", because Format(CDbl("3"), "00") yields "03". The
            ' closing parenthesis is added after the loop.
            If Licenca_Multilojas = False Then
                SelecaoLojasC = "(T.Loja = " + UsarCLS.ConfigLoja
                ArmazenaLojaExporta = "LJ" + Format(CDbl(UsarCLS.ConfigLoja), "00")
            Else
                For ContaReg = 0 To GridView5.DataRowCount - 1
                    ' A row counts only when the display text of its Marcar cell is exactly
                    ' "Checked".
                    If GridView5.GetRowCellDisplayText(ContaReg, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(T.Loja = " & GridView5.GetRowCellDisplayText(ContaReg, "Código Loja")
                            ArmazenaLojaExporta = "LJ" + Format(CDbl(GridView5.GetRowCellDisplayText(ContaReg, "Código Loja")), "00")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " OR T.Loja = " & GridView5.GetRowCellDisplayText(ContaReg, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta + "-" + Format(CDbl(GridView5.GetRowCellDisplayText(ContaReg, "Código Loja")), "00")
                        End If
                    End If
                Next
            End If


            ' With no store ticked, the user is warned, the store grid gets focus, and the result
            ' stays False.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha uma loja !", TipoMB.Advertencia, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            SelecaoLojasC = SelecaoLojasC & ")"

            ' The typed dates are kept in shared fields for other code to read.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' The export tag is "DT", then the start date with its slashes removed, then "a", then
            ' the end date with its slashes removed.
            ArmazenaDataExporta = "DT" + Replace(txtDataInicio.Text, "/", "") + "a" + Replace(txtDataFim.Text, "/", "")

            ' The same store filter without the alias, e.g. "(Loja = 1 OR Loja = 3)", stored in
            ' SelecaoLojas.
            SelecaoLojas = Replace(SelecaoLojasC, "T.", "")

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Converts the typed dates into the literal form that is concatenated into the WHERE
            ' clause below.
            DataIni = Formata_Data_Dados_ST(txtDataInicio.Text)
            DataFin = Formata_Data_Dados_ST(txtDataFim.Text)

            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            sql = "SELECT "
            ' Each ticked dimension adds a column here. The same checks repeat in the GROUP BY
            ' below so every non-summed column is also grouped. The two sequences must be kept in
            ' step, or the query will reject the ungrouped column.
            If chkLoja.Checked = True Then
                sql = sql + "T.Loja, "
            End If

            If chkProducao.Checked = True Then
                sql = sql + "T.[Código Transferencia], "
            End If

            If chkOperador.Checked = True Then
                sql = sql + "T.Operador, "
            End If

            If chkGrupo.Checked = True Then
                sql = sql + "E.Grupo, "
            End If

            If chkSubgrupo.Checked = True Then
                sql = sql + "E.Subgrupo, "
            End If

            If chkData.Checked = True Then
                sql = sql + "T.Data, "
            End If

            If chkPrecoUn.Checked = True Then
                sql = sql + "T.Preço, "
            End If

            ' Product code, name and unit are always selected and grouped. Quantity and value are
            ' always summed.
            sql = sql + "T.[Código Produto], E.[Nome Produto], E.[Unidade], "
            sql = sql + "SUM(T.Quantidade) 'Quantidade', "
            sql = sql + "SUM(T.Valor) 'Valor' "

            ' The loss columns start with a comma because the previous line ends without one.
            ' Example for one group with quantity 10, losses 2, price 5 and value 50: Perdas 2,
            ' Diferença 8, Valor Perda 10, Valor Diferença 40.
            If ChkPerda.Checked Then
                sql = sql + ", Sum(T.Perdas) 'Perdas', "
                sql = sql + "SUM(T.Quantidade) - Sum(T.Perdas) 'Diferença', "
                sql = sql + "SUM(T.Perdas * T.Preço) 'Valor Perda', "
                sql = sql + "SUM(T.Valor) - Sum(T.Perdas * T.Preço) 'Valor Diferença' "
            End If

            ' The left join keeps transfer rows whose product has no Estoque row for the same
            ' store. Their group, subgroup, name and unit then come back null.
            sql = sql + "FROM [Transferencia Estoques] T LEFT OUTER JOIN "
            sql = sql + "Estoque E ON T.[Código Produto] = E.[Código Produto] AND T.Loja = E.Loja "

            ' Only rows with Processamento = 1 are included, and both date bounds are inclusive.
            sql = sql + "WHERE T.Data >= " + DataIni + " AND T.Data <= " + DataFin + " AND " + SelecaoLojasC + " AND T.Processamento = 1 "

            sql = sql + "GROUP BY "

            If chkLoja.Checked = True Then
                sql = sql + "T.Loja, "
            End If

            If chkProducao.Checked = True Then
                sql = sql + "T.[Código Transferencia], "
            End If

            If chkOperador.Checked = True Then
                sql = sql + "T.Operador, "
            End If

            If chkGrupo.Checked = True Then
                sql = sql + "E.Grupo, "
            End If

            If chkSubgrupo.Checked = True Then
                sql = sql + "E.Subgrupo, "
            End If

            If chkData.Checked = True Then
                sql = sql + "T.Data, "
            End If

            If chkPrecoUn.Checked = True Then
                sql = sql + "T.Preço, "
            End If

            sql = sql + "T.[Código Produto], E.[Nome Produto], E.[Unidade]"

            'GRAVA O COMANDO SQL EM C:\Ms\Sellerionet\Comando.txt
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", sql)
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++


            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, sql, UsarCLS.TemWEB) = False Then
                ' A failed grid load shows a warning and returns False.
                MontaMsgBox("Erro ao carregar grade !", TipoMB.Advertencia, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default

            PbAguarde.Visible = False
            FrmEvento()

            ' An empty result still counts as success. The message only informs the user, and
            ' focus returns to the start date.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", TipoMB.Informacao, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            ' With loss columns present, auto width is turned off so BestFitColumns can widen
            ' columns past the view. MarcandoGradeLoja turns auto width back on at its next run.
            If ChkPerda.Checked Then
                GridView2.OptionsView.ColumnAutoWidth = False
            End If

            GridView2.BestFitColumns()


            FrmEvento()
            Filtrar = True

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

            CloseFRM()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Escape closes the form from anywhere, because this handler is attached to the form's own
    ''' KeyDown.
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
    ''' Re-expands every group of the result grid after a regroup.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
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

    ''' <summary>
    ''' Keeps the store grid fully expanded after it is grouped.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try

            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click

        Try

            PrintRelatorio()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Prints the current result grid through a preview dialog, in landscape. Returns False when
    ''' the grid is empty or on an exception.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        UsarCLS.RotinaErro = "ImprimeProdutos"

        Dim feet As DevExpress.XtraPrinting.PageFooterArea
        Dim HeaderFooter As DevExpress.XtraPrinting.PageHeaderFooter

        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", TipoMB.Informacao, UsarCLS.paf_nome)
                Exit Function
            End If
            Cursor.Current = Cursors.WaitCursor

            Dim printableComponentLink1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            printableComponentLink1.Component = GridControl1

            ' With multiple stores, the export tag is reused in the title. Example: "LJ01-03"
            ' gives "Producao Loja:01-03".
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Producao"
            Else
                TituloRelatorio = "Producao" + Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' The header area is drawn by Link_CreatePageHeaderArea during CreateDocument.
            ' TituloRelatorio and Figura are both assigned before that call. The footer shows the
            ' current page number and the page count.
            AddHandler printableComponentLink1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            feet = New DevExpress.XtraPrinting.PageFooterArea()
            feet.Content.Add("Página [Page #] of [Pages #]")
            feet.LineAlignment = BrickAlignment.Near

            HeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, feet)

            Figura = PictureBox1.Image

            printableComponentLink1.PageHeaderFooter = HeaderFooter

            printableComponentLink1.Margins.Bottom = 70
            printableComponentLink1.Margins.Top = 110
            printableComponentLink1.Margins.Left = 10
            printableComponentLink1.Margins.Right = 10
            printableComponentLink1.Landscape = True


            ' The preview dialog is modal, so the printing system and link are disposed only after
            ' the user closes it.
            printableComponentLink1.CreateDocument()
            printableComponentLink1.ShowPreviewDialog()
            printableComponentLink1.PrintingSystem.Dispose()
            printableComponentLink1.Dispose()
            PrintRelatorio = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' The handler detaches itself, so the start date gets focus only on the first paint.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCMV_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try

            MarcaDesmarcaLoja()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Toggles the store selection. All rows take the current ArmazenaMarcado value, then the flag
    ''' and caption flip so the next click does the opposite.
    ''' </summary>
    Private Sub MarcaDesmarcaLoja()

        Dim i As Integer

        Try


            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", ArmazenaMarcado)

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

    ''' <summary>
    ''' A right click on the store grid alternately collapses and expands all of its groups, with
    ''' ArmazenaExpandeLoja tracking the state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then

                If ArmazenaExpandeLoja = True Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' One handler serves every option checkbox. Any change rebuilds the grid layout and drops the
    ''' loaded data, so the report must be filtered again.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoja.CheckedChanged, chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, chkOperador.CheckedChanged, chkData.CheckedChanged, chkPrecoUn.CheckedChanged, chkTotalizadorValor.CheckedChanged, chkTotalizadorQtde.CheckedChanged, chkProducao.CheckedChanged, ChkPerda.CheckedChanged
        Try

            MarcandoGradeLoja()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Rebuilds the result grid layout from the checkboxes, and does nothing while CarregandoTela
    ''' is True. The data source, grouping and summaries are cleared first, so the layout is always
    ''' built from scratch.
    ''' </summary>
    Private Sub MarcandoGradeLoja()

        Dim ContaAtivo, TotalLojasMarcado, ContaColuna, x As Integer
        Try

            If CarregandoTela = False Then

                PbAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                Application.DoEvents()

                GridControl1.DataSource = Nothing
                GridView2.ClearGrouping()
                GridView2.GroupSummary.Clear()

                GridView2.OptionsView.ColumnAutoWidth = True

                TotalLojasMarcado = 0
                If chkLoja.Visible = True Then
                    For x = 0 To GridView5.DataRowCount - 1
                        If GridView5.GetRowCellDisplayText(x, "Marcar") = "Checked" Then
                            TotalLojasMarcado = TotalLojasMarcado + 1
                        End If
                    Next
                End If

                ' ContaAtivo is the next group level and ContaColuna the next visible column
                ' position, both starting at zero.
                ContaAtivo = 0
                ContaColuna = 0

                ' Each ticked dimension becomes the next group level, in the order store, date,
                ' operator, production, group, subgroup. The column is made visible so Group() can
                ' place it, then hidden. Example: only date and group ticked give date level 0 and
                ' group level 1.
                If chkLoja.Checked = True Then
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = ContaAtivo
                    ColLoja.Group()
                    ColLoja.Visible = False
                    ContaAtivo = ContaAtivo + 1
                Else
                    ColLoja.Visible = False
                End If

                If chkData.Checked = True Then
                    ColData.Visible = True
                    ColData.GroupIndex = ContaAtivo
                    ColData.Group()
                    ColData.Visible = False
                    ContaAtivo = ContaAtivo + 1
                Else
                    ColData.Visible = False
                End If

                If chkOperador.Checked = True Then
                    ColOperador.Visible = True
                    ColOperador.GroupIndex = ContaAtivo
                    ColOperador.Group()
                    ColOperador.Visible = False
                    ContaAtivo = ContaAtivo + 1
                Else
                    ColOperador.Visible = False
                End If

                If chkProducao.Checked = True Then
                    ColProducao.Visible = True
                    ColProducao.GroupIndex = ContaAtivo
                    ColProducao.Group()
                    ColProducao.Visible = False
                    ContaAtivo = ContaAtivo + 1
                Else
                    ColProducao.Visible = False
                End If

                If chkGrupo.Checked = True Then
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = ContaAtivo
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    ContaAtivo = ContaAtivo + 1
                Else
                    ColGrupo.Visible = False
                End If

                If chkSubgrupo.Checked = True Then
                    ColSubgrupo.Visible = True
                    ColSubgrupo.GroupIndex = ContaAtivo
                    ColSubgrupo.Group()
                    ColSubgrupo.Visible = False
                    ContaAtivo = ContaAtivo + 1
                Else
                    ColSubgrupo.Visible = False
                End If

                ' Data columns get fixed positions: code, product, quantity, then the optional
                ' losses and difference, unit, optional price, value, and the optional loss value
                ' and difference value. Example: without losses and with price shown, the
                ' positions run code 0, product 1, quantity 2, unit 3, price 4, value 5.
                ColCodigo.VisibleIndex = ContaColuna
                ContaColuna = ContaColuna + 1

                ColProduto.VisibleIndex = ContaColuna
                ContaColuna = ContaColuna + 1

                ColQtdeSaida.VisibleIndex = ContaColuna
                ContaColuna = ContaColuna + 1

                If ChkPerda.Checked Then
                    ColPerda.Visible = True
                    ColPerda.VisibleIndex = ContaColuna
                    ContaColuna = ContaColuna + 1

                    ColDiferenca.Visible = True
                    ColDiferenca.VisibleIndex = ContaColuna
                    ContaColuna = ContaColuna + 1
                Else
                    ColPerda.Visible = False
                    ColDiferenca.Visible = False
                End If

                ColUnidade.VisibleIndex = ContaColuna
                ContaColuna = ContaColuna + 1

                If chkPrecoUn.Checked = True Then
                    ColPreço.Visible = True
                    ColPreço.VisibleIndex = ContaColuna
                    ContaColuna = ContaColuna + 1
                Else
                    ColPreço.Visible = False
                End If

                ColValor.VisibleIndex = ContaColuna
                ContaColuna = ContaColuna + 1

                If ChkPerda.Checked Then
                    ColValorPerda.Visible = True
                    ColValorPerda.VisibleIndex = ContaColuna
                    ContaColuna = ContaColuna + 1

                    ColValorDiferenca.Visible = True
                    ColValorDiferenca.VisibleIndex = ContaColuna
                    ContaColuna = ContaColuna + 1
                Else
                    ColValorPerda.Visible = False
                    ColValorDiferenca.Visible = False
                End If

                ' Group summaries use four decimals for quantities and two for values. The loss
                ' summaries are added only together with their base totalizer.
                If chkTotalizadorQtde.Checked = True Then
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Quantidade", GridView2.Columns("Quantidade"), "{0:n4}")
                    If ChkPerda.Checked Then
                        GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Perdas", GridView2.Columns("Perdas"), "{0:n4}")
                        GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Diferença", GridView2.Columns("Diferença"), "{0:n4}")
                    End If
                End If

                If chkTotalizadorValor.Checked = True Then
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor", GridView2.Columns("Valor"), "{0:n2}")
                    If ChkPerda.Checked Then
                        GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor Perda", GridView2.Columns("Valor Perda"), "{0:n2}")
                        GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor Diferença", GridView2.Columns("Valor Diferença"), "{0:n2}")
                    End If
                End If

                ' Keeps the grouped columns out of the data rows, since their values already
                ' appear in the group headers.
                GridView2.OptionsView.ShowGroupedColumns = False
                GridView2.RefreshData()
                GridView2.BestFitColumns()
                Application.DoEvents()

            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Exports the grid as an .xls file named "RLTProducao" plus the date tag plus the store tag,
    ''' e.g. "RLTProducao" + ArmazenaDataExporta + "LJ01-03.xls". Both tags come from the last
    ''' Filtrar run.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try

            If GridView2.DataRowCount <= 0 Then
                MontaMsgBox("Lista sem dados !", TipoMB.Informacao, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RLTProducao" + ArmazenaDataExporta + ArmazenaLojaExporta + ".xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Exports as HTML with the same file name pattern. This call passes the view, while the Excel
    ''' export passes the control.
    ''' </summary>
    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try

            If GridView2.DataRowCount <= 0 Then
                MontaMsgBox("Lista sem dados !", TipoMB.Informacao, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTProducao" + ArmazenaDataExporta + ArmazenaLojaExporta + ".html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Exports as plain text with the same file name pattern. An empty grid is refused here as in
    ''' the other exports.
    ''' </summary>
    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try

            If GridView2.DataRowCount <= 0 Then
                MontaMsgBox("Lista sem dados !", TipoMB.Informacao, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RLTProducao" + ArmazenaDataExporta + ArmazenaLojaExporta + ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception

        End Try


    End Sub
End Class
