' Shows a report for a chosen date range and exactly one store, loaded into GridControl2 through
' the Relatorio_Mapa_Resumo_ECF procedure, with up to 16 tax slots per row. Load prepares default
' dates and the store list, and clears FrmLoading, which gates FrmColuna. CarregaRelatorio is the
' main path: it validates the input, runs the query, works out Valor ISS, then relabels and hides
' the unused tax columns. It also fills ExportaData and ExportaLoja, which the print title and
' export file names read later, so a report must be loaded before these build meaningful names.
Imports Util.Conversoes
Imports MisterChefNet.Util.Window
Imports MisterChefNet.Util.Tipos
Imports MisterChefNet.Util.Funcoes
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports MenuPAF.classe

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Util
Imports EstoqueMang
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars


Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.Data.SqlClient
Imports System.Reflection
Imports ClassesMisterChefNet
Imports RenbeTia.combo
Imports EmissorEletronico.EmissorEletronico

Partial Public Class FRM_Relatorio_Mapa_Resumo_ECF
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Central de Lojas"
    ''' <summary>
    ''' Registers the skin assembly before FrmLoad runs. On success it calls FrmEvento; if FrmLoad
    ''' returns False the form closes. Any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If FrmLoad() Then

                FuncoesDados.FrmEvento()
            Else
                Me.Close()
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every step finished. The Finally block clears FrmLoading and the wait
    ''' cursor even after a failure, so FrmColuna is active from here on.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            ' Resets both dates to today before the store controls are set up.
            FrmErase()

            Me.Cursor = Cursors.WaitCursor

            txtDataInicio.Enabled = True
            txtDataFim.Enabled = True

            'LojaRelatorio
            If FuncoesDados.Licenca_Multilojas = False Then
                ' With a single-store license the store panel and the select-all box are unused,
                ' because CarregaRelatorio then takes the store from ConfigLoja instead of from
                ' the grid.
                OutlookPanelLojas.Visible = False
                CheckEdit1.Enabled = False
            Else
                OutlookPanelLojas.Visible = True
                CheckEdit1.Enabled = True
                'Carrega Lojas
                FuncoesDados.CarregaLojasRelatorios(gcLoja)
                ' Runs on the store grid only after CarregaLojasRelatorios has filled gcLoja, so
                ' the rows already exist.
                FuncoesDados.ToNaLoja(GridView5)
            End If
            FrmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            FrmLoading = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FrmErase()
        Try
            ' Both fields get today's value, so the default period is a single day.
            txtDataInicio.DateTime = FuncoesDados.CDate2(Now)
            txtDataFim.DateTime = FuncoesDados.CDate2(Now)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The filter button only triggers CarregaRelatorio. Its result and any exception are ignored
    ''' here.
    ''' </summary>
    Private Sub btFiltrar_Click(sender As Object, e As EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only after the grid is loaded and post-processed. Every early Exit Function
    ''' returns False, but the Finally block still runs.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Try
            ' An invalid period sends focus back to the start date, and nothing is queried.
            If FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Both selections are reset so that a store from the previous run cannot leak into
            ' this one.
            SelecaoLoja = FuncoesDados.Nullo
            SelecaoLojaC = FuncoesDados.Nullo
            Dim primeiro As Boolean = False
            Dim Linha As Integer

            'MULTI LOJA
            If FuncoesDados.Licenca_Multilojas = False Then
                'mostra somente loja logada
                SelecaoLojaC = ClasseFuncoesGerais.ConfigLoja
            Else
                ' Scans the marked rows of the store grid. When a second marked row is found,
                ' SelecaoLojaC is already filled and the method stops. For example, with rows 0
                ' and 2 marked, the check on row 2 refuses the request.
                For Linha = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellValue(Linha, "Marcar") = True Then
                        If Trim(SelecaoLojaC) <> "" Then
                            MsgBox("Apenas uma loja por vez é permitido !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                            FuncoesDados.LimpaeFoco(gcLoja, False)
                            Exit Function
                        End If

                        ' Takes the display text of the store code, and that text is what goes to
                        ' crtNumero for the query.
                        SelecaoLojaC = GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                    End If
                Next
            End If

            ' Reached when no row is marked, or when ConfigLoja gave an empty value.
            If SelecaoLojaC = "" Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(gcLoja, False)
                Exit Function
            End If

            ' InStr returns a position, and any non-zero position counts as True, so a store value
            ' containing the text OR anywhere is refused.
            If InStr(SelecaoLojaC, "OR") Then
                MsgBox("Apenas uma loja por vez é permitido !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(gcLoja, False)
                Exit Function
            End If

            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text
            ' Slashes are removed from both dates, so dd/mm/yyyy to dd/mm/yyyy becomes
            ' DTddmmyyyyaddmmyyyy, the date part of the export file names.
            ExportaData = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            ' Strips the "(C.[Loja] = " wrapper and the closing parenthesis. Both "(C.[Loja] = 5)"
            ' and a plain "5" give LJ5.
            ExportaLoja = "LJ" & Replace(Replace(SelecaoLojaC, "(C.[Loja] = ", ""), ")", "")

            'Relatorio_Mapa_Resumo_ECF dta.DtIni ,dta.DtFim , dta.Loja
            ' The old data is cleared and FrmColuna restores every TRIB/ICMS pair to visible,
            ' in alternating order. Columns hidden by the previous run would otherwise stay
            ' hidden for the new one.
            Me.GridControl2.DataSource = Nothing
            FrmColuna()
            ' The label and the wait cursor are set only after FrmColuna, because its Finally
            ' block hides the label and resets the cursor.
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Dates and the store number are converted by crtData and crtNumero before being
            ' joined into the command text. If loading fails, the method exits and the Finally
            ' block restores the cursor and label.
            If FuncoesDados.GridLoadModulo(Configuracoes.Config.ConexaoDados, Me.GridControl2, "Execute Relatorio_Mapa_Resumo_ECF " & FuncoesDados.crtData(txtDataInicio.Text) & "," & FuncoesDados.crtData(txtDataFim.Text) & "," & FuncoesDados.crtNumero(SelecaoLojaC), Configuracoes.Config.TemWEB) = False Then
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False

            'ISS ISSQN-

            Dim iTP As Integer = 0
            ' stiss is a String that holds a running total. Each addition goes through
            ' FormataPreco and CDbl2 and is stored back as text.
            Dim stiss As String = CDbl(0)

            ' For each row, adds the Base Calculo TP nn of every slot whose Tipo TP nn is "S". For
            ' example, if slots 02 and 05 are "S" with bases 10,00 and 5,50, Valor ISS becomes
            ' 15,50.
            For Linha = 0 To GridView1.DataRowCount - 1
                stiss = CDbl(0)
                For iTP = 1 To 16
                    ' crtNumeroFixo builds the two-digit suffix, so slot 3 reads the columns
                    ' ending in "TP 03".
                    If GridView1.GetRowCellDisplayText(Linha, "Tipo TP " & Converters.crtNumeroFixo(iTP, 2, 0)) = "S" Then
                        stiss = FuncoesDados.CDbl2(FuncoesDados.FormataPreco(stiss)) + FuncoesDados.CDbl2(GridView1.GetRowCellDisplayText(Linha, "Base Calculo TP " & Converters.crtNumeroFixo(iTP, 2, 0)))
                    End If
                Next
                ' Only a non-zero sum overwrites Valor ISS. Rows with no "S" slot keep the value
                ' returned by the query.
                If FuncoesDados.CDbl2(stiss) <> 0 Then
                    GridView1.SetRowCellValue(Linha, "Valor ISS", FuncoesDados.CDbl2(FuncoesDados.FormataPreco(stiss)))
                End If
            Next

            'Base Calculo TP
            Dim Coluna As GridColumn
            ' c counts the Base Calculo columns in collection order, and that order must match
            ' slots TP 01 to TP 16. The captions come from row 0 only, as "TRIB." followed by that
            ' row's type and rate with "%".
            Dim c As Integer = 1
            For Each Coluna In GridView1.Columns
                If (InStr(Coluna.FieldName, "Base Calculo", CompareMethod.Binary) <> 0) Then
                    Coluna.Caption = "TRIB.    " + GridView1.GetRowCellDisplayText(0, "Tipo TP " & Converters.crtNumeroFixo(c, 2, 0)) + Converters.crtNumeroFixo(GridView1.GetRowCellDisplayText(0, "TP " & Converters.crtNumeroFixo(c, 2, 0)), 2, 2) + "%"
                    c = c + 1
                End If

            Next

            ' Hides every Base Calculo or Valor TP column whose summary total is zero. A column
            ' with a non-zero total sets primeiro, so the next column is skipped and stays
            ' visible. Example: Base TP 01 totals 100, so it is kept and Valor TP 01 stays
            ' visible; Base TP 02 and Valor TP 02 total 0, so both are hidden.
            For Each Coluna In GridView1.Columns
                If primeiro = True Then
                    primeiro = False
                Else
                    If (InStr(Coluna.FieldName, "Base Calculo", CompareMethod.Binary) <> 0) Or (InStr(Coluna.FieldName, "Valor TP", CompareMethod.Binary) <> 0) Then

                        If FuncoesDados.CDbl2(Coluna.SummaryText) <> 0 Then
                            primeiro = True
                            'Utilizada
                        Else
                            Coluna.Visible = False
                        End If
                    End If
                End If
            Next

            ' With no rows every tax column would be hidden, so the first pair is shown again with
            ' placeholder captions before the message. Focus then goes to the end date.
            If GridView1.DataRowCount = 0 Then
                GridView1.Columns("Base Calculo TP 01").Caption = "TRIB.    00,00%"
                GridView1.Columns("Base Calculo TP 01").Visible = True
                GridView1.Columns("Valor TP 01").Caption = "Imposto"
                GridView1.Columns("Valor TP 01").Visible = True
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataFim, False)
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every path, early exits included, so the cursor, the label and FrmEvento are
            ' always restored.
            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False
            FuncoesDados.FrmEvento()
        End Try
    End Function

#End Region

#Region "Funcoes Exit Grid e Clos"
    ''' <summary>
    ''' Escape closes the form. e.Handled stays False, so the key is not marked as handled.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmClose()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Expands every group of the report view.
    ''' </summary>
    Private Sub GridView1_EndGrouping(sender As Object, e As EventArgs)
        Try

            GridView1.ExpandAllGroups()

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Impressao"
    ''' <summary>
    ''' Keeps every store group expanded after the store grid is regrouped.
    ''' </summary>
    Private Sub GridView5_EndGrouping(sender As Object, e As EventArgs) Handles GridView5.EndGrouping
        Try

            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    'Exibe  neste formulario
    Private Function ImprimeRelatorio() As Boolean
        ' Refuses to print an empty grid. Otherwise it builds a printable link over GridControl2
        ' with 5-unit margins and portrait layout, opens the preview, and disposes of the printing
        ' system and the link afterwards.
        ImprimeRelatorio = False
        Const topMarginO As Integer = 5
        Const bottomMarginO As Integer = 5
        Const leftMarginO As Integer = 5
        Const rightMarginO As Integer = 5

        Try

            If GridView1.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If FuncoesDados.Licenca_Multilojas = False Then
                FuncoesDados.TituloRelatorio = NomeRelatorio
            Else
                ' ExportaLoja "LJ5" becomes " Loja:5" in the title, so this relies on
                ' CarregaRelatorio having run.
                FuncoesDados.TituloRelatorio = NomeRelatorio & Replace(ExportaLoja, "LJ", " Loja:")
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim printableLink As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            printableLink.Component = Me.GridControl2
            ' The header comes from the shared handler in FuncoesDados. Figura is set before
            ' CreateDocument so that the header is built with this form's picture.
            AddHandler printableLink.CreateMarginalHeaderArea, New DevExpress.XtraPrinting.CreateAreaEventHandler(AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea) 'Link_CreateInnerPageHeaderArea

            Dim footerArea As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are filled by the printing system with the page number and the page
            ' count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' Nothing is passed for the page header, so only the footer is added here.
            Dim pageHeaderFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerArea)

            FuncoesDados.Figura = PictureBox1.Image
            printableLink.PageHeaderFooter = pageHeaderFooter
            printableLink.Margins.Bottom = bottomMarginO
            printableLink.Margins.Top = topMarginO
            printableLink.Margins.Right = rightMarginO
            printableLink.Margins.Left = leftMarginO
            printableLink.Landscape = False

            printableLink.CreateDocument()
            ' The preview is modal, so the disposal below happens only after the user closes it.
            printableLink.ShowPreviewDialog()
            printableLink.PrintingSystem.Dispose()
            printableLink.Dispose()
            ImprimeRelatorio = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' This runs on the first paint only, sending focus to the start date when the form
    ''' first paints.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComissoes_Paint
            FuncoesDados.LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles all store groups between collapsed and expanded. ExpandeLoja remembers
    ''' the last state chosen.
    ''' </summary>
    Private Sub GridView5_MouseDown(sender As Object, e As MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If ExpandeLoja Then
                    GridView5.CollapseAllGroups()
                    ExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandeLoja = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region


    'central de lojas
#Region "Multi Lojas"
    ''' <summary>
    ''' Skipped while FrmLoading is True. Otherwise it makes all 32 columns visible and gives them
    ''' VisibleIndex 0 to 31 in pairs: TRIB01=0, ICMS01=1, TRIB02=2, and so on up to ICMS16=31.
    ''' </summary>
    Private Sub FrmColuna()
        Try
            If FrmLoading = False Then
                Dim NumColuna As Integer = 0
                ColunaTRIB01.Visible = True
                ColunaTRIB01.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS01.Visible = True
                ColunaICMS01.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB02.Visible = True
                ColunaTRIB02.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS02.Visible = True
                ColunaICMS02.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB03.Visible = True
                ColunaTRIB03.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS03.Visible = True
                ColunaICMS03.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB04.Visible = True
                ColunaTRIB04.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS04.Visible = True
                ColunaICMS04.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB05.Visible = True
                ColunaTRIB05.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS05.Visible = True
                ColunaICMS05.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB06.Visible = True
                ColunaTRIB06.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS06.Visible = True
                ColunaICMS06.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB07.Visible = True
                ColunaTRIB07.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS07.Visible = True
                ColunaICMS07.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB08.Visible = True
                ColunaTRIB08.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS08.Visible = True
                ColunaICMS08.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB09.Visible = True
                ColunaTRIB09.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS09.Visible = True
                ColunaICMS09.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB10.Visible = True
                ColunaTRIB10.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS10.Visible = True
                ColunaICMS10.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB11.Visible = True
                ColunaTRIB11.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS11.Visible = True
                ColunaICMS11.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB12.Visible = True
                ColunaTRIB12.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS12.Visible = True
                ColunaICMS12.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB13.Visible = True
                ColunaTRIB13.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS13.Visible = True
                ColunaICMS13.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB14.Visible = True
                ColunaTRIB14.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS14.Visible = True
                ColunaICMS14.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB15.Visible = True
                ColunaTRIB15.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS15.Visible = True
                ColunaICMS15.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaTRIB16.Visible = True
                ColunaTRIB16.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

                ColunaICMS16.Visible = True
                ColunaICMS16.VisibleIndex = NumColuna
                NumColuna = NumColuna + 1

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' These run even when FrmLoading skipped the body, so the caller must show its wait
            ' label only after this call.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Forwards the check state to ClickadoLoja.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        Try
            If CheckEdit1.Checked = True Then
                ClickadoLoja(True)
            Else
                ClickadoLoja(False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the same Marcar value to every data row. Checking it with more than one store listed
    ''' marks several rows, which CarregaRelatorio then refuses; unchecking it clears every mark.
    ''' </summary>
    Private Sub ClickadoLoja(Value As Boolean)
        Try
            Dim Linha As Integer
            For Linha = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Linha, "Marcar", Value)
            Next
        Catch ex As Exception
        Finally

        End Try
    End Sub
#End Region

#Region "Menu Principal FCF"
    ''' <summary>
    ''' Closes the form, like Escape does.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the print preview. The Boolean result is not used.
    ''' </summary>
    Private Sub btnMenuImprime_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            ImprimeRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Exports GridControl2 under a name like RLT_MRC_DTddmmyyyyaddmmyyyyLJ5.xls in the fixed
    ''' reports folder. Both name parts come from the last CarregaRelatorio run.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try

            If Me.GridView1.DataRowCount <> 0 Then
                FuncoesDados.ExportaRelatoriosExcel(Me.GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLT_MRC_" & ExportaData & ExportaLoja & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' HTML export is given GridView1 rather than the control, with the same naming as the Excel
    ''' export.
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try

            If Me.GridView1.DataRowCount <> 0 Then
                FuncoesDados.ExportaRelatoriosHTML(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLT_MRC_" & ExportaData & ExportaLoja & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Text export follows the same name pattern and passes two extra arguments, an empty string
    ''' and True.
    ''' </summary>
    Private Sub btnMenuExportaTxt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try

            If Me.GridView1.DataRowCount <> 0 Then
                FuncoesDados.ExportaRelatoriosTXT(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLT_MRC_" & ExportaData & ExportaLoja & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region


End Class
