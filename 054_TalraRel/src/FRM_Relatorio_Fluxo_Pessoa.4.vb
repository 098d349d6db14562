' Builds a report of how many distinct customers bought in each half-hour of each sale day,
' optionally split by store, sector and employee type, and prints it. CarregaRelatorio2 checks the
' period and the store selection, builds one SQL statement with 48 per-slot subqueries plus a
' daily total, and loads it into GridControl1. ConfiguraColuna runs whenever one of the three
' split checkboxes changes, and sets GridView2's grouping and column order to match the same
' checkboxes the query reads. Store choice comes from GridView5's "Marcar" column, which the
' mark-all button toggles. The store list kept in ArmazenaLojaExporta also feeds the printed
' title.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ProcPAF
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.Configuracoes.Config
Imports Util.Conversoes
Imports Util.FileIO
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports FuncoesDados
Imports DevExpress.XtraPrinting

Partial Public Class FRM_Relatorio_Fluxo_Pessoa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True once the grid is loaded, even when no rows come back. It returns False when
    ''' validation fails, when the grid load fails, or when an exception is raised, and each of
    ''' these paths also reports the problem to the user.
    ''' </summary>
    Private Function CarregaRelatorio2() As Boolean

        CarregaRelatorio2 = False

        Try

            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Both filters are reset here so that a failed run cannot leave behind a filter from
            ' an earlier run.
            SelecaoLojaC = ""
            SelecaoLoja = ""

            ' Without the multi-store licence only the configured store is used. Otherwise every
            ' checked GridView5 row is ORed in. For example, with stores 1 and 3 checked the
            ' filter becomes "(P.Loja = 1 OR P.Loja = 3" and the export tag becomes "LJ01-03",
            ' since ToString("00") pads each code to two digits. The closing parenthesis is added
            ' only after the empty check.
            If (Licenca_Multilojas = False) Then
                SelecaoLojaC = "(P.Loja = " & ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ConfigLoja).ToString("00")
            Else
                Dim x As Integer = 0
                For x = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(x, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(P.Loja = " & GridView5.GetRowCellDisplayText(x, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(x, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR P.Loja = " & GridView5.GetRowCellDisplayText(x, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(x, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' An empty filter means no GridView5 row was checked, so the query would have no store
            ' condition.
            If SelecaoLojaC = "" Then
                ComCLS.MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            SelecaoLojaC = SelecaoLojaC & ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' The slashes are dropped from both dates, so "dd/mm/yyyy" and "dd/mm/yyyy" become
            ' "DTddmmyyyyaddmmyyyy".
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' Gives an unaliased copy of the store filter, for example "(Loja = 1 OR Loja = 3)",
            ' which can be used where no P alias exists.
            SelecaoLoja = Replace(SelecaoLojaC, "P.", "")

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            Dim DataUmSQL As String = Formata_Data_Dados_ST(txtDataInicio.Text)
            Dim DataDoisSQL As String = Formata_Data_Dados_ST(txtDataFim.Text)


            ' Both bounds use the start date. They only drive the time-of-day loop below, which
            ' runs from 00:00:00 to 23:30:00 in 30-minute steps. The day filter itself comes from
            ' DataUmSQL and DataDoisSQL.
            Dim DataIni As String = txtDataInicio.Text & " 00:00:00"
            Dim DataFin As String = txtDataInicio.Text & " 23:59:59"

            Dim FilTipoFunc As String
            Dim FilSetor As String
            Dim FilLoja As String

            ' These fragments tie each subquery's C2/P2 rows to the outer row's sector or employee
            ' type. Without them, every row of a group would show the count for all sectors or
            ' types together.
            If chkTipoFuncionario.Checked = True Then
                FilTipoFunc = " AND C2.[Nome Tipo Funcionário] = C.[Nome Tipo Funcionário]"
            Else
                FilTipoFunc = ""
            End If

            If chkSetor.Checked = True Then
                FilSetor = " AND C2.[Nome Setor Empresa] = C.[Nome Setor Empresa]"
            Else
                FilSetor = ""
            End If

            ' When grouping by store, each count is tied to the row's own store. Otherwise the
            ' count spans all selected stores, tested on the subquery's own P2 rows.
            If chkLoja.Checked = True Then
                FilLoja = " AND P2.[Loja] = P.[Loja]"
            Else
                FilLoja = " AND " & Replace(SelecaoLojaC, "P.", "P2.")
            End If

            Dim Comando As String
            Comando = "SELECT "

            ' The select list, the GROUP BY list and the ConfiguraColuna grouping must all follow
            ' the same three checkboxes. A column selected here but missing from GROUP BY makes
            ' the statement invalid.
            If chkLoja.Checked = True Then
                Comando = Comando & "	P.[Loja], "
            End If

            If chkLoja.Checked = True Then
                Comando = Comando & "	L.[Nome Loja], "
            End If

            If chkSetor.Checked = True Then
                Comando = Comando & "	C.[Nome Setor Empresa], "
            End If

            If chkTipoFuncionario.Checked = True Then
                Comando = Comando & "	C.[Nome Tipo Funcionário], "
            End If

            Comando = Comando & "    P.[Data Venda], "


            ' Each pass adds one subquery column, which counts distinct customers whose sale time,
            ' as CONVERT style 108 "hh:mm:ss" text, falls in a half-hour slot on the outer row's
            ' sale date. The zero-padded fixed-width text makes string comparison follow clock
            ' order. 48 passes give 48 slot columns.
            While CDate(DataIni) < CDate(DataFin)
                ' The last slot, from 23:30, uses an inclusive upper bound of 23:59:59. Its end,
                ' 00:00:00, would sort before every time and so match nothing.
                If InStr(DataIni, "23:30:00") Then
                    Comando = Comando & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE CONVERT(CHAR(8),P2.[Data/Hora Venda], 108) >= " & Formata_Texto_Dados(CDate(DataIni).ToLongTimeString) & " AND CONVERT(CHAR(8),P2.[Data/Hora Venda], 108) <= " & Formata_Texto_Dados("23:59:59") & FilSetor & FilTipoFunc & FilLoja & " AND P2.[Composição] = 0 AND P2.[Data Venda] = P.[Data Venda]) '" & CDate(DataIni).ToShortTimeString & " a 00:00', "
                ElseIf DataIni.Length < 11 Then
                    Comando = Comando & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE CONVERT(CHAR(8),P2.[Data/Hora Venda], 108) >= " & Formata_Texto_Dados("00:00:00") & " AND CONVERT(CHAR(8),P2.[Data/Hora Venda], 108) < " & Formata_Texto_Dados(DateAdd(DateInterval.Minute, 30, CDate(DataIni)).ToLongTimeString) & FilSetor & FilTipoFunc & FilLoja & " AND P2.[Composição] = 0 AND P2.[Data Venda] = P.[Data Venda]) '00:00: a " & CDate(DateAdd(DateInterval.Minute, 30, CDate(DataIni))).ToShortTimeString & "', "
                Else
                    Comando = Comando & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE CONVERT(CHAR(8),P2.[Data/Hora Venda], 108) >= " & Formata_Texto_Dados(CDate(DataIni).ToLongTimeString) & " AND CONVERT(CHAR(8),P2.[Data/Hora Venda], 108) < " & Formata_Texto_Dados(CDate(DateAdd(DateInterval.Minute, 30, CDate(DataIni))).ToLongTimeString) & FilSetor & FilTipoFunc & FilLoja & " AND P2.[Composição] = 0 AND P2.[Data Venda] = P.[Data Venda]) '" & CDate(DataIni).ToShortTimeString & " a " & CDate(DateAdd(DateInterval.Minute, 30, CDate(DataIni))).ToShortTimeString & "', "
                End If
                Try
                    ' Assigning the Date back to the String variable reformats it. After 23:30 it
                    ' reaches the next midnight, which then compares above DataFin and ends the
                    ' loop.
                    DataIni = DateAdd(DateInterval.Minute, 30, CDate(DataIni))
                Catch ex As Exception
                End Try
            End While

            ' The day-total column applies the same filters without a time window. A customer who
            ' bought in several slots is counted once here but once in each of those slots, so the
            ' slot columns can add up to more than this total.
            Comando = Comando & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data Venda] = P.[Data Venda]" & FilSetor & FilTipoFunc & FilLoja & " AND P2.[Composição] = 0) 'Total do Dia' "

            Comando = Comando & "FROM "
            Comando = Comando & "	[Produto] P INNER JOIN "
            Comando = Comando & "		[Clientes] C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja] "
            Comando = Comando & "			LEFT OUTER JOIN [Lojas] L ON P.[Loja] = L.[Código Loja] "
            Comando = Comando & "WHERE "
            ' Composição = 0 is also applied in every subquery, so the outer rows and the counts
            ' are restricted the same way.
            Comando = Comando & "    P.[Data Venda] >= " & DataUmSQL & " AND P.[Data Venda] <= " & DataDoisSQL & " AND " & SelecaoLojaC & " AND P.[Composição] = 0 "
            Comando = Comando & "GROUP BY "

            If chkLoja.Checked = True Then
                Comando = Comando & "	L.[Nome Loja], "
            End If

            If chkSetor.Checked = True Then
                Comando = Comando & "	C.[Nome Setor Empresa], "
            End If

            If chkTipoFuncionario.Checked = True Then
                Comando = Comando & "	C.[Nome Tipo Funcionário], "
            End If

            ' P.[Loja] is in GROUP BY only when store grouping is on, so rows split by store only
            ' then.
            If chkLoja.Checked = True Then
                Comando = Comando & "	P.[Loja], "
            End If
            Comando = Comando & "    P.[Data Venda]"

            ' The generated SQL text is written to a file before it runs, so the last query built
            ' can be inspected there.
            GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", Comando)

            ' On failure the function leaves with False. The Finally block still restores the
            ' cursor and hides the wait label.
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, Comando, Config.TemWEB) = False Then
                ComCLS.MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False

            GridView2.BestFitColumns()

            Application.DoEvents()

            ' An empty result is only reported, and the function still returns True.
            If GridView2.DataRowCount = 0 Then
                ComCLS.MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            CarregaRelatorio2 = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Escape closes the form whatever control has focus in it.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
    ''' Regrouping, which ConfiguraColuna triggers, would otherwise leave the new groups collapsed
    ''' and hide the rows.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The preview needs data in the grid. The page header is drawn by
    ''' Link_CreateInnerPageHeaderArea, and TituloRelatorio, the two report dates and Figura are all
    ''' assigned before CreateDocument, which is when that header area is created.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean

        PrintRelatorioFRM = False

        Try

            If GridView2.DataRowCount = 0 Then
                ComCLS.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim prtLink As New PrintableComponentLink(New PrintingSystem)
            prtLink.Component = GridControl1

            If Licenca_Multilojas = False Then
                TituloRelatorio = "Fluxo de Pessoas"
            Else
                ' Turns the export tag into a readable suffix. For example, "LJ01-03" gives "Fluxo
                ' de Pessoas Loja:01-03".
                TituloRelatorio = "Fluxo de Pessoas" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler prtLink.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim footerArea As New PageFooterArea()
            ' [Page #] and [Pages #] are filled with the current page number and the page count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = BrickAlignment.Near
            Dim phf As New PageHeaderFooter(Nothing, footerArea)

            Figura = PictureBox1.Image
            prtLink.PageHeaderFooter = phf
            prtLink.Margins.Bottom = 5
            prtLink.Margins.Top = 5
            prtLink.Margins.Right = 5
            prtLink.Margins.Left = 5

            ' ShowPreviewDialog is modal, so the link and its PrintingSystem are disposed only
            ' after the user closes the preview.
            prtLink.CreateDocument()
            prtLink.ShowPreviewDialog()
            prtLink.PrintingSystem.Dispose()
            prtLink.Dispose()

            PrintRelatorioFRM = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Set on the first paint, so later repaints do not keep moving focus back to the start date.
    ''' </summary>
    Private FocoInicialDado As Boolean = False

    ''' <summary>
    ''' This acts on the first paint only, so focus starts on the start date when the form is shown.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If FocoInicialDado Then Exit Sub
            FocoInicialDado = True
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(sender As Object, e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            TickMarcadoOuNao()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ArmazenaMarcado holds the value the next click will apply to every row. After applying it,
    ''' the flag flips and the button text names the next action. If the flag is True, all rows are
    ''' checked, the text becomes "Desmarca Todas" and the following click unchecks them all.
    ''' </summary>
    Private Sub TickMarcadoOuNao()
        Try
            Dim x As Integer = 0
            For x = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(x, "Marcar", ArmazenaMarcado)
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
    ''' A right click switches the store grid between all groups collapsed and all groups expanded.
    ''' ArmazenaExpandeLoja records which state was applied last.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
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
    ''' Does nothing while CarregandoTela is set. Otherwise it clears the grid's data, so results
    ''' built with the previous split are not shown under the new layout, and the report must be run
    ''' again.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Try

            If CarregandoTela = True Then
                Exit Sub
            End If

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            GridControl1.DataSource = Nothing

            GridView2.ClearGrouping()

            ' PeriodoIndex counts the group levels added so far, so only the checked splits get
            ' levels, in the order store, sector, type. For example, with only sector and type
            ' checked, ColSetor gets level 0 and ColTipo gets level 1. Each column is made visible
            ' while it is grouped and then hidden again, and grouped columns are not shown as
            ' cells.
            Dim PeriodoIndex As Integer = 0
            Dim TipoIndex As Integer = 0

            If chkLoja.Checked = True Then
                ColFilial.Visible = True
                ColFilial.GroupIndex = PeriodoIndex
                ColFilial.Group()
                ColFilial.Visible = False
                PeriodoIndex = PeriodoIndex + 1
            Else
                ColFilial.Visible = False
            End If

            If chkSetor.Checked = True Then
                ColSetor.Visible = True
                ColSetor.GroupIndex = PeriodoIndex
                ColSetor.Group()
                ColSetor.Visible = False
                PeriodoIndex = PeriodoIndex + 1
            Else
                ColSetor.Visible = False
            End If

            If chkTipoFuncionario.Checked = True Then
                ColTipo.Visible = True
                ColTipo.GroupIndex = PeriodoIndex
                ColTipo.Group()
                ColTipo.Visible = False
                PeriodoIndex = PeriodoIndex + 1
            Else
                ColTipo.Visible = False
            End If

            ' TipoIndex lays out the visible columns left to right: the date at 0, then the 48
            ' half-hour columns at 1 to 48 in clock order, matching the order the query generates
            ' them in.
            ColData.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1

            Col0000_0030.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0030_0100.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0100_0130.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0130_0200.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0200_0230.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0230_0300.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0300_0330.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0330_0400.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0400_0430.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0430_0500.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0500_0530.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0530_0600.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0600_0630.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0630_0700.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0700_0730.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0730_0800.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0800_0830.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0830_0900.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0900_0930.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col0930_1000.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1000_1030.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1030_1100.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1100_1130.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1130_1200.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1200_1230.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1230_1300.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1300_1330.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1330_1400.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1400_1430.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1430_1500.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1500_1530.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1530_1600.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1600_1630.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1630_1700.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1700_1730.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1730_1800.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1800_1830.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1830_1900.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1900_1930.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col1930_2000.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col2000_2030.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col2030_2100.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col2100_2130.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col2130_2200.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col2200_2230.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col2230_2300.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col2300_2330.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1
            Col2330_0000.VisibleIndex = TipoIndex
            TipoIndex = TipoIndex + 1

            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.RefreshData()

            Application.DoEvents()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Handles all three split checkboxes, so any change rebuilds the grouping.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkLoja.CheckedChanged, chkSetor.CheckedChanged, chkTipoFuncionario.CheckedChanged
        Try
            ConfiguraColuna()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any failure while printing is already reported inside PrintRelatorioFRM, and its Boolean
    ''' result is not used here.
    ''' </summary>
    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

End Class
