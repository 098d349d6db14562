' Windows form that lets the user pick one chart from a fixed list in cbGrafico, and for some
' charts a year in cbAno, then draws that chart in the Grafico1 control when the filter button is
' clicked. Loading fills cbAno from a year query, and committing a chart choice turns cbAno on or
' off. Filtrar maps each chart entry to a stored-procedure text and hands it to one of three
' generic builders (vertical bars, horizontal bars, pie) or to the three-year comparison routine.
' Each of these clears Grafico1, fetches a DataSet through UsarCLS.RetornaDataSet, binds its first
' table to bar or pie series by column name and adds labels. Aguarde wraps the work in a wait
' cursor and the PbAguarde indicator.
Imports Xceed.Chart
Imports Xceed.Chart.Core
Imports XC = Xceed.Chart.Core

Public Class Frm_Grafico_Geral
    Inherits System.Windows.Forms.Form

    Public Sub New()

        ' The chart library key is assigned before InitializeComponent, so it is already set when
        ' the designer code creates the Xceed chart controls.
        Xceed.Chart.Licenser.LicenseKey = "YOUR-XCEED-CHART-LICENSE-KEY"
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Legend of Grafico1 that the builders style. Each builder fetches it again from Legends(0)
    ''' after Grafico1.Clear, so it always points at the current chart's legend.
    ''' </summary>
    Private m_Legend As Xceed.Chart.Core.Legend

    Private Sub Frm_Grafico_Geral_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PageLoad()

    End Sub
    ''' <summary>
    ''' Resets the screen: it picks the first chart entry, empties the chart, reloads the year list
    ''' and writes the operator and current store into the footer bar. The wait cursor is set by
    ''' hand here because CarregaDadosIniciais calls Aguarde(False), which already restores the
    ''' default cursor.
    ''' </summary>
    Public Sub PageLoad()

        Cursor = Cursors.WaitCursor

        ' Setting the index in code raises SelectedIndexChanged but not SelectionChangeCommitted,
        ' which fires only on user selection. So cbAno's enabled state after loading comes from
        ' CarregaDadosIniciais, not from the chart-to-year mapping.
        cbGrafico.SelectedIndex = 0

        Grafico1.Clear()

        CarregaDadosIniciais()

        ' Seta o texto inicial do rodapé da tela
        PbRodape.Text = "Operador: " & UsarCLS.ConfigUsuarioNome & _
                                           "    Loja atual: " & UsarCLS.ConfigLojaPadraoTexto

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' DoEvents lets the cursor change and PbAguarde repaint before the blocking query runs on the
    ''' UI thread. Without it, the indicator would only be painted after the work had finished.
    ''' </summary>
    Public Sub Aguarde(ByVal exibir As Boolean)
        'Aguarde
        If exibir Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            PbAguarde.Visible = True
            Application.DoEvents()
        Else
            Me.Cursor = System.Windows.Forms.Cursors.Default
            PbAguarde.Visible = False
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Fills cbAno from the year query for the configured store. Other code uses the list order:
    ''' GraficoFaturamento3Anos takes its years from the last items of this list.
    ''' </summary>
    Public Sub CarregaDadosIniciais()
        Aguarde(True)

        ' If PreencheComboBox returns False, the indicator is hidden and cbAno's enabled state is
        ' left as it was.
        Dim ret As Boolean = PreencheComboBox(cbAno, "Execute Grafico_Vendas_Ano " & UsarCLS.ConfigLoja, _
                                              "Ano", _
                                              "Ano")
        If ret = False Then
            Aguarde(False)
            Exit Sub
        End If
        ' cbAno stays disabled until the user commits a chart that needs a year.
        cbAno.Enabled = False
        Aguarde(False)

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Select Case compares SelectedItem with exact texts. The labels here and in
    ''' cbGrafico_SelectionChangeCommitted must match the combo items character for character,
    ''' accents included. An item matching no Case draws nothing, but the method still ends with
    ''' Aguarde(False).
    ''' </summary>
    Public Sub Filtrar()
        Aguarde(True)

        Me.Cursor = Cursors.WaitCursor

        Select Case cbGrafico.SelectedItem
            Case "0001 - Faturamento Bruto Ano"
                ' Arguments in order: value column "Total", label column "Ano", header equal to
                ' the chosen item, footer prefix, data-label and legend formats, value mask, 2
                ' decimals for the footer total, table 0 and column 0 for that total, and 1 to
                ' show the footer.
                GraficoBarraVertical("Execute GraficoFaturamentoAno " & UsarCLS.ConfigLoja, _
                                     "Total", _
                                     "Ano", cbGrafico.SelectedItem, _
                                     "Total: ", _
                                     "<label>", _
                                     "Ano: <label> - <value>", _
                                     "###,###,##0.00", _
                                     2, _
                                     0, _
                                     0, _
                                     1)
            Case "0002 - Faturamento Líquido"

            Case "0003 - Faturamento Comparativo 3 anos"
                ' GraficoFaturamento3Anos has no handler of its own. Its errors are caught here,
                ' and the chart is cleared so that no partly built chart stays on screen.
                Try
                    GraficoFaturamento3Anos()
                Catch ex As Exception
                    MsgBox("Erro ao carregar o gráfico de barras: " & ex.Message)
                    Grafico1.Clear()
                    Grafico1.Refresh()
                End Try
            Case "0004 - Faturamento Mensal"
                Dim anoMensal As Integer
                ' Every early exit calls Aguarde(False) first. Otherwise the wait cursor and
                ' indicator set at the top of Filtrar would stay on.
                If Not AnoInformado(anoMensal) Then
                    Aguarde(False)
                    Exit Sub
                End If
                ' The parsed year is written back with the invariant culture, so the query text
                ' gets plain digits whatever the user's regional settings are.
                GraficoBarraVertical("Execute GraficoFaturamentoMesAno " & anoMensal.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & UsarCLS.ConfigLoja, _
                                     "Total", _
                                     "Mes", _
                                     cbGrafico.SelectedItem, _
                                     "Total: ", _
                                     "<label>", _
                                     "Mês: <label> - <value>", _
                                     "###,###,##0.00", _
                                     2, _
                                     0, _
                                     0, _
                                     1)
            Case "0005 - Faturamento por Lojas"
                Dim anoLojas As Integer
                If Not AnoInformado(anoLojas) Then
                    Aguarde(False)
                    Exit Sub
                End If
                ' Unlike the other queries, this one receives no store, so the bars cover every
                ' store returned for the year.
                GraficoBarraHorizontal("Execute Grafico_Faturamento_Lojas_ano " & anoLojas.ToString(System.Globalization.CultureInfo.InvariantCulture), _
                                     "Total", _
                                     "Nome Loja", _
                                     cbGrafico.SelectedItem, _
                                     "Total: ", _
                                     "<label>", _
                                     "Ano: <label> - <value>", _
                                     "###,###,##0.00", _
                                     2, _
                                     0, _
                                     0)
            Case "0006 - Vendas por Grupos"
                ' Pie charts use 0 decimals in the footer and an integer mask. Slices show their
                ' value, and legend entries show the label with its percentage.
                GraficoPizza("Execute Grafico_Vendas_Grupo " & Formata_Texto_Dados(cbAno.Text()) & "," & UsarCLS.ConfigLoja, _
                             "Total", _
                             "Grupo", _
                             cbGrafico.SelectedItem, _
                             "Total: ", _
                             "<value>", _
                             "<label> <percent>", _
                             "###,###,##0", 0, 0, 0)
            Case "0007 - Contas a Pagar Plano 2"
                ' The period runs from the first to the last day of the selected year, written
                ' day-first as "1/1/" and "31/12/" plus cbAno's text, then converted by
                ' Formata_Data_Dados_ST.
                GraficoPizza("Grafico_Contas_Pagar_Plano2 " & _
                                     Formata_Data_Dados_ST("1/1/" & cbAno.Text()) & "," & _
                                     Formata_Data_Dados_ST("31/12/" & cbAno.Text()) & "," & _
                                     UsarCLS.ConfigLoja, _
                             "Total", _
                             "Plano de Contas2", _
                             cbGrafico.SelectedItem, _
                             "Total: ", _
                             "<value>", _
                             "<label> <percent>", _
                             "###,###,##0", 0, 0, 0)
            Case "0008 - Venda de Produtos por Hora"
                ' The period is read from FuncaoPeriodoInicio and FuncaoPeriodoFinall after the
                ' modal dialog closes. An empty start means no period was chosen, so the method
                ' stops without drawing.
                Dim frm As New FRM_Periodo
                frm.ShowDialog()
                If FuncaoPeriodoInicio = "" Then
                    Aguarde(False)
                    Exit Sub
                End If

                ' The last argument, 0, hides the footer, so this chart shows no total or average
                ' text.
                GraficoBarraVertical("Grafico_Vendas_Produtos_Hora " & Formata_Data_Dados_ST(FuncaoPeriodoInicio) & "," & Formata_Data_Dados_ST(FuncaoPeriodoFinall) & "," & UsarCLS.ConfigLoja, _
                                        "Total", _
                                        "Hora", _
                                        cbGrafico.SelectedItem, _
                                        "Total: ", _
                                        "<label>", _
                                        "Hora: <label> - <value>", _
                                        "###,###,##0.00", _
                                        2, _
                                        0, _
                                        0, _
                                        0)
        End Select

        Aguarde(False)

    End Sub

    ''' <summary>
    ''' Trims cbAno's text before parsing, so " 12 " becomes 12. On failure TryParse leaves ano at
    ''' 0, and the user sees a message titled with UsarCLS.paf_nome.
    ''' </summary>
    Private Function AnoInformado(ByRef ano As Integer) As Boolean
        If Integer.TryParse(cbAno.Text().Trim(), ano) Then
            Return True
        End If
        MsgBox("Ano inválido", MsgBoxStyle.Information, UsarCLS.paf_nome)
        Return False
    End Function

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Programmatic and user index changes run no code here, so a new selection is drawn only when
    ''' Filtrar runs.
    ''' </summary>
    Private Sub cbGrafico_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGrafico.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Builds a single 3D pie. Valor1 names the value column and Valor2 the label column. Cabecalho
    ''' becomes the header, and Rodape prefixes the footer total. FormatoDado and FormatoLegenda are
    ''' template texts for slice labels and legend entries. MascaraDado is the number mask, and
    ''' DecimaisTotal, IndiceTabela and IndiceCampo control the footer total.
    ''' </summary>
    Sub GraficoPizza(ByVal Consulta As String, ByVal Valor1 As String, ByVal Valor2 As String, ByVal Cabecalho As String, ByVal Rodape As String, _
                     ByVal FormatoDado As String, ByVal FormatoLegenda As String, ByVal MascaraDado As String, ByVal DecimaisTotal As Integer, _
                     ByVal IndiceTabela As Integer, ByVal IndiceCampo As Integer)
        Try

            Grafico1.Clear()

            ' Clear empties the control but the code relies on Charts(0) still being there, so the
            ' same chart object is reused for every draw.
            Dim c As Xceed.Chart.Core.Chart = Grafico1.Charts(0)

            Dim pie As PieSeries = DirectCast(c.Series.Add(SeriesType.Pie), PieSeries)

            'Set the pie values' format
            pie.Values.ValueFormatting.Format = Xceed.Chart.Utilities.ValueFormat.Custom
            pie.Values.ValueFormatting.CustomFormat = MascaraDado

            pie.Appearance.FillMode = Xceed.Chart.Core.AppearanceFillMode.Automatic
            pie.PieStyle = Xceed.Chart.Core.PieStyle.Style3D
            pie.Legend.Mode = Xceed.Chart.Core.SeriesLegendMode.DataPoints 'Pode ser na série ou Pontos
            pie.DataLabels.Format = FormatoDado
            pie.Legend.Format = FormatoLegenda

            pie.TotalValueFormatting.Format = Xceed.Chart.Utilities.ValueFormat.Custom
            m_Legend = Grafico1.Legends(0)
            ' The legend is laid out in up to 10 columns, so many slices spread across the width
            ' instead of forming one long column.
            m_Legend.Data.ColCount = 10

            m_Legend.Data.TextProps.Font = New System.Drawing.Font("Arial", 8)

            Dim ce As Xceed.Chart.Standard.ChartLabel

            'Add a header label. Sets its text, turns off its background plane and set its font color.
            ce = Grafico1.Labels.AddHeader(Cabecalho)
            ce.TextProps.Backplane.Visible = False
            ce.TextProps.FillEffect.Color = Color.DarkBlue


            ce.TextProps.Shadow.Type = Xceed.Chart.GraphicsCore.ShadowType.Automatic
            ce.TextProps.HorzAlign = Xceed.Chart.GraphicsCore.HorzAlign.Center
            ce.TextProps.VertAlign = Xceed.Chart.GraphicsCore.VertAlign.Center
            ce.HorizontalMargin = 2.0F
            ce.VerticalMargin = 2.0F

            ' Gets the data series of the new pie, leaving out the X array, for binding in the
            ' next steps.
            Dim seriesDataSeries As XC.DataSeriesCollection = pie.GetDataSeries(Xceed.Chart.Core.DataSeriesMask.AnyType, XC.DataSeriesMask.XArray, False)

            Dim seriesvalueNames As String() = New String() {Valor1, Valor2}

            Dim ds As New DataSet

            ds = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, Consulta, UsarCLS.TemWEB)

            ' The column names are paired in order with the series from GetDataSeries. The first
            ' table's Valor1 column supplies the slice values, and its Valor2 column supplies
            ' their labels. If a named column is missing, an exception is thrown and handled by
            ' the Catch below.
            seriesDataSeries.FillFromDataTable(ds.Tables(0), seriesvalueNames)

            Grafico1.Charts(0).Depth = 18

            ' A depth of 18 and the isometric projection give the pie its 3D look. They are set
            ' after the data is bound, on the same Charts(0).
            Grafico1.Charts(0).View.SetPredefinedProjection(Xceed.Chart.GraphicsCore.PredefinedProjection.Isometric)

            Dim ce2 As Xceed.Chart.Standard.ChartLabel

            ' The footer is Rodape followed by RetornaTotalDataSet's result, formatted by
            ' FormatNumber using the regional settings. For example, "Total: " with 1234.5 and 0
            ' decimals gives "Total: 1,235" where a comma groups thousands.
            ce2 = Grafico1.Labels.AddFooter(Rodape & FormatNumber(RetornaTotalDataSet(ds, IndiceTabela, IndiceCampo), DecimaisTotal))
            ce2.TextProps.Backplane.Visible = False
            ce2.TextProps.FillEffect.Color = Color.DarkBlue

            Grafico1.Refresh()

        Catch ex As Exception
            ' Any failure (query, missing table or column, formatting) shows the message, then
            ' clears and repaints the chart so no half-built pie remains.
            MsgBox("Erro ao carregar o gráfico de barras: " & ex.Message)
            Grafico1.Clear()
            Grafico1.Refresh()
        End Try

    End Sub

    ''' <summary>
    ''' Same inputs as GraficoPizza plus ExibirRodape, but draws cylinder bars with a red line at
    ''' the average value. The footer, total plus optional average, is added only when ExibirRodape
    ''' is 1.
    ''' </summary>
    Sub GraficoBarraVertical(ByVal Consulta As String, ByVal Valor1 As String, ByVal Valor2 As String, ByVal Cabecalho As String, ByVal Rodape As String, _
                             ByVal FormatoDado As String, ByVal FormatoLegenda As String, ByVal MascaraDado As String, ByVal DecimaisTotal As Integer, _
                             ByVal IndiceTabela As Integer, ByVal IndiceCampo As Integer, ByVal ExibirRodape As Integer)
        Try

            Grafico1.Clear()
            Dim c As Xceed.Chart.Core.Chart = Grafico1.Charts(0)

            ' The Z and X axes are hidden. With the legend in data-point mode, categories are
            ' named through the legend rather than along an axis.
            c.Axis(StandardAxis.PrimaryZ).Visible = False
            c.Axis(StandardAxis.PrimaryX).Visible = False

            Dim GraficoBarra As BarSeries = DirectCast(c.Series.Add(SeriesType.Bar), BarSeries)


            Dim IsMultiBarSeries As Boolean = (GraficoBarra.BarStyle = Xceed.Chart.Core.BarStyle.SmoothEdgeBar Or GraficoBarra.BarStyle = Xceed.Chart.Core.BarStyle.CutEdgeBar)

            GraficoBarra.Values.ValueFormatting.Format = Xceed.Chart.Utilities.ValueFormat.Custom
            GraficoBarra.Values.ValueFormatting.CustomFormat = MascaraDado

            GraficoBarra.DataLabels.Format = FormatoDado
            GraficoBarra.Legend.Format = FormatoLegenda

            GraficoBarra.Appearance.FillMode = Xceed.Chart.Core.AppearanceFillMode.Automatic
            GraficoBarra.BarStyle = Xceed.Chart.Core.BarStyle.Cylinder

            GraficoBarra.Legend.Mode = Xceed.Chart.Core.SeriesLegendMode.DataPoints 'Pode ser na série ou Pontos

            ' Origin 0 makes bars grow from zero, so negative totals point downward.
            GraficoBarra.Origin = 0.0


            Dim ce As Xceed.Chart.Standard.ChartLabel


            'Add a header label. Sets its text, turns off its background plane and set its font color.
            ce = Grafico1.Labels.AddHeader(Cabecalho)
            ce.TextProps.Backplane.Visible = False
            ce.TextProps.FillEffect.Color = Color.DarkBlue


            ce.TextProps.Shadow.Type = Xceed.Chart.GraphicsCore.ShadowType.Automatic
            ce.TextProps.HorzAlign = Xceed.Chart.GraphicsCore.HorzAlign.Center
            ce.TextProps.VertAlign = Xceed.Chart.GraphicsCore.VertAlign.Center
            ce.HorizontalMargin = 2.0F
            ce.VerticalMargin = 2.0F


            Dim seriesDataSeries As XC.DataSeriesCollection = GraficoBarra.GetDataSeries(Xceed.Chart.Core.DataSeriesMask.AnyType, XC.DataSeriesMask.XArray, False)

            Dim seriesvalueNames As String() = New String() {Valor1, Valor2}
            m_Legend = Grafico1.Legends(0)
            m_Legend.Data.TextProps.Font = New System.Drawing.Font("Arial", 8)
            Dim ds As New DataSet

            ds = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, Consulta, UsarCLS.TemWEB)

            ' "Total" feeds the bar heights and the second name feeds the bar labels, as in
            ' GraficoPizza.
            seriesDataSeries.FillFromDataTable(ds.Tables(0), seriesvalueNames)

            'GRAFICOS COM MEDIAS 
            Dim exp As New Xceed.Chart.DataManipulation.FunctionCalculator
            ' The calculator is given only the bar values. Its AVERAGE expression refers to that
            ' series by Name, and Calculate returns a series whose first value is the mean. For
            ' example, totals 100, 200 and 300 give 200.
            exp.Arguments.Clear()
            exp.Arguments.Add(GraficoBarra.Values)

            exp.Expression = "AVERAGE(" & GraficoBarra.Values.Name & ")"

            Dim result As XC.DataSeries = exp.Calculate

            ' The mean is drawn as a 2-pixel red constant line on the primary Y axis, which
            ' carries the bar values.
            Dim horizontalConstLine As Xceed.Chart.Core.AxisConstLine = c.Axis(Xceed.Chart.Core.StandardAxis.PrimaryY).ConstLines.Add

            horizontalConstLine.LineProperties.Width = 2
            horizontalConstLine.LineProperties.Color = Color.Red
            horizontalConstLine.Value = CType(result.GetValueForIndex(0), Double)

            ' Only 1 shows the footer. Any other value, such as the 0 used for sales by hour,
            ' leaves the chart without a footer.
            If ExibirRodape = 1 Then
                Dim aviso As String = ""
                ' The average is added only when it is above zero. With totals 100, 200 and 300
                ' the footer ends in " - Média: 200.00", while an all-zero result adds nothing.
                If CType(horizontalConstLine.Value, Double) > 0 Then
                    aviso = " - Média: " & FormatNumber(horizontalConstLine.Value, 2)
                End If
                Dim ce2 As Xceed.Chart.Standard.ChartLabel
                ce2 = Grafico1.Labels.AddFooter(Rodape & FormatNumber(RetornaTotalDataSet(ds, IndiceTabela, IndiceCampo), DecimaisTotal) & aviso)

                ce2.TextProps.Backplane.Visible = False
                ce2.TextProps.FillEffect.Color = Color.DarkBlue

            End If
            Grafico1.Refresh()

        Catch ex As Exception
            MsgBox("Erro ao carregar o gráfico de barras: " & ex.Message)
            Grafico1.Clear()
            Grafico1.Refresh()
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as GraficoBarraVertical, but the chart is turned to horizontal bars. It always
    ''' adds the footer with the total and, when positive, the average, pushed further from the plot
    ''' by a vertical margin of 10.
    ''' </summary>
    Sub GraficoBarraHorizontal(ByVal Consulta As String, ByVal Valor1 As String, ByVal Valor2 As String, ByVal Cabecalho As String, ByVal Rodape As String, _
                             ByVal FormatoDado As String, ByVal FormatoLegenda As String, ByVal MascaraDado As String, ByVal DecimaisTotal As Integer, _
                             ByVal IndiceTabela As Integer, ByVal IndiceCampo As Integer)
        Try

            Grafico1.Clear()
            Dim c As Xceed.Chart.Core.Chart = Grafico1.Charts(0)

            c.Axis(StandardAxis.PrimaryZ).Visible = False
            c.Axis(StandardAxis.PrimaryX).Visible = False

            ' HorizontalLeft turns the chart so bars run sideways. The later steps still use
            ' PrimaryY for the average line, since that is the axis holding the values.
            c.PredefinedChartStyle = PredefinedChartStyle.HorizontalLeft

            Dim GraficoBarra As BarSeries = DirectCast(c.Series.Add(SeriesType.Bar), BarSeries)


            Dim IsMultiBarSeries As Boolean = (GraficoBarra.BarStyle = Xceed.Chart.Core.BarStyle.SmoothEdgeBar Or GraficoBarra.BarStyle = Xceed.Chart.Core.BarStyle.CutEdgeBar)

            GraficoBarra.Values.ValueFormatting.Format = Xceed.Chart.Utilities.ValueFormat.Custom
            GraficoBarra.Values.ValueFormatting.CustomFormat = MascaraDado

            GraficoBarra.DataLabels.Format = FormatoDado
            GraficoBarra.Legend.Format = FormatoLegenda

            GraficoBarra.Appearance.FillMode = Xceed.Chart.Core.AppearanceFillMode.Automatic
            GraficoBarra.BarStyle = Xceed.Chart.Core.BarStyle.Cylinder

            GraficoBarra.Legend.Mode = Xceed.Chart.Core.SeriesLegendMode.DataPoints 'Pode ser na série ou Pontos

            GraficoBarra.Origin = 0.0


            Dim ce As Xceed.Chart.Standard.ChartLabel


            'Add a header label. Sets its text, turns off its background plane and set its font color.
            ce = Grafico1.Labels.AddHeader(Cabecalho)
            ce.TextProps.Backplane.Visible = False
            ce.TextProps.FillEffect.Color = Color.DarkBlue


            ce.TextProps.Shadow.Type = Xceed.Chart.GraphicsCore.ShadowType.Automatic
            ce.TextProps.HorzAlign = Xceed.Chart.GraphicsCore.HorzAlign.Center
            ce.TextProps.VertAlign = Xceed.Chart.GraphicsCore.VertAlign.Center
            ce.HorizontalMargin = 2.0F
            ce.VerticalMargin = 2.0F


            Dim seriesDataSeries As XC.DataSeriesCollection = GraficoBarra.GetDataSeries(Xceed.Chart.Core.DataSeriesMask.AnyType, XC.DataSeriesMask.XArray, False)

            Dim seriesvalueNames As String() = New String() {Valor1, Valor2}
            m_Legend = Grafico1.Legends(0)
            m_Legend.Data.TextProps.Font = New System.Drawing.Font("Arial", 8)
            Dim ds As New DataSet

            ds = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, Consulta, UsarCLS.TemWEB)

            seriesDataSeries.FillFromDataTable(ds.Tables(0), seriesvalueNames)

            'GRAFICOS COM MEDIAS 
            Dim exp As New Xceed.Chart.DataManipulation.FunctionCalculator
            exp.Arguments.Clear()
            exp.Arguments.Add(GraficoBarra.Values)

            exp.Expression = "AVERAGE(" & GraficoBarra.Values.Name & ")"

            Dim result As XC.DataSeries = exp.Calculate

            Dim horizontalConstLine As Xceed.Chart.Core.AxisConstLine = c.Axis(Xceed.Chart.Core.StandardAxis.PrimaryY).ConstLines.Add

            horizontalConstLine.LineProperties.Width = 2
            horizontalConstLine.LineProperties.Color = Color.Red
            horizontalConstLine.Value = CType(result.GetValueForIndex(0), Double)

            Dim aviso As String = ""
            If CType(horizontalConstLine.Value, Double) > 0 Then
                aviso = " - Média: " & FormatNumber(horizontalConstLine.Value, 2)
            End If
            Dim ce2 As Xceed.Chart.Standard.ChartLabel
            ce2 = Grafico1.Labels.AddFooter(Rodape & FormatNumber(RetornaTotalDataSet(ds, IndiceTabela, IndiceCampo), DecimaisTotal) & aviso)
            ce2.VerticalMargin = 10

            ce2.TextProps.Backplane.Visible = False
            ce2.TextProps.FillEffect.Color = Color.DarkBlue


            Grafico1.Refresh()


        Catch ex As Exception
            MsgBox("Erro ao carregar o gráfico de barras: " & ex.Message)
            Grafico1.Clear()
            Grafico1.Refresh()
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the user commits a chart choice. Entries 0001 to 0003 disable cbAno because
    ''' their queries do not use the chosen year; 0004 to 0007 enable it. Entry 0008 is not listed,
    ''' so cbAno keeps whatever state the previous choice left.
    ''' </summary>
    Private Sub cbGrafico_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbGrafico.SelectionChangeCommitted
        Try
            Select Case cbGrafico.SelectedItem
                Case "0001 - Faturamento Bruto Ano"
                    cbAno.Enabled = False
                Case "0002 - Faturamento Líquido"
                    cbAno.Enabled = False

                Case "0003 - Faturamento Comparativo 3 anos"
                    cbAno.Enabled = False
                Case "0004 - Faturamento Mensal"
                    cbAno.Enabled = True

                Case "0005 - Faturamento por Lojas"
                    cbAno.Enabled = True

                Case "0006 - Vendas por Grupos"
                    cbAno.Enabled = True
                Case "0007 - Contas a Pagar Plano 2"
                    cbAno.Enabled = True
            End Select


        Catch ex As Exception

        End Try
    End Sub


    '-----------------GRAFICOS ANOS ---------------------------

    Sub GraficoFaturamento3Anos()

        ' Draws up to three bar series of monthly totals, one per year, taken from the last items
        ' of cbAno. They are placed one behind another along the Z axis in a rotatable OpenGL
        ' perspective view. Years are chosen by moving cbAno.SelectedIndex and reading cbAno.Text,
        ' so cbAno is left on the last year it read.
        Dim Faturamento3Ano1 As String = ""
        Dim Faturamento3Ano2 As String = ""
        Dim Faturamento3Ano3 As String = ""

        ' With no years loaded, the method stops after the message, and the chart keeps its
        ' previous contents.
        If cbAno.Items.Count = 0 Then
            MsgBox("Não existe movimento para este gráfico", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Exit Sub
        End If

        Grafico1.Clear()

        ' OpenGL rendering plus a trackball drag operation let the user rotate the 3D chart with
        ' the mouse.
        Grafico1.Settings.RenderDevice = Xceed.Chart.GraphicsCore.RenderDevice.Ogl

        CType(Grafico1.InteractivityOperations, Xceed.Chart.Utilities.RebindableArrayList).Add(New Xceed.Chart.GraphicsCore.TrackballDragOperation)
        Grafico1.Background.FillEffect.SetSolidColor(Color.FromArgb(232, 237, 245))

        'Create the header label.
        Dim ce As Xceed.Chart.Standard.ChartLabel = Grafico1.Labels.AddHeader(cbGrafico.Text)
        ce.TextProps.Backplane.Visible = False
        ce.TextProps.Shadow.Type = Xceed.Chart.GraphicsCore.ShadowType.Automatic
        ce.TextProps.HorzAlign = Xceed.Chart.GraphicsCore.HorzAlign.Center
        ce.TextProps.VertAlign = Xceed.Chart.GraphicsCore.VertAlign.Center
        ce.HorizontalMargin = 2.0F
        ce.VerticalMargin = 2.0F


        m_Chart = Grafico1.Charts(0)
        ' Width, height and depth are in the chart's own units. With relative margins, the
        ' rectangle (15, 15, 70, 70) places the plot 15 percent in from the left and top and sizes
        ' it to 70 percent, leaving 15 percent on the right and bottom.
        m_Chart.Width = 60
        m_Chart.Height = 25
        m_Chart.Depth = 45
        m_Chart.MarginMode = Xceed.Chart.GraphicsCore.MarginMode.Relative
        m_Chart.Margins = New RectangleF(15, 15, 70, 70)

        m_Chart.View.SetPredefinedProjection(Xceed.Chart.GraphicsCore.PredefinedProjection.Perspective)
        m_Chart.View.Elevation += 10
        ' Automatic Z labels are turned off because a year label is added by hand for each series
        ' below, in the same order the series are created.
        CType(m_Chart.Axis(StandardAxis.PrimaryZ).DimensionScale, Xceed.Chart.Core.AxisScale).AutoLabels = False
        m_Chart.Axis(StandardAxis.PrimaryX).Visible = False


        Faturamento3Ano1 = ""
        Faturamento3Ano2 = ""
        Faturamento3Ano3 = ""

        ' Picks the first year: with N items it is index N-3 when N is 3 or more, and index 0 when
        ' N is 1 or 2. With 5 items, the three years come from indexes 2, 3 and 4.
        If cbAno.Items.Count > 3 Then
            cbAno.SelectedIndex = cbAno.Items.Count - 3
            Faturamento3Ano1 = cbAno.Text

            'efeitos de label no grafico
            m_Chart.Axis(StandardAxis.PrimaryZ).Labels.Add(Faturamento3Ano1)

        ElseIf cbAno.Items.Count = 3 Then
            cbAno.SelectedIndex = cbAno.Items.Count - 3
            Faturamento3Ano1 = cbAno.Text

            'efeitos de label no grafico
            m_Chart.Axis(StandardAxis.PrimaryZ).Labels.Add(Faturamento3Ano1)
        ElseIf cbAno.Items.Count = 2 Then
            cbAno.SelectedIndex = cbAno.Items.Count - 2
            Faturamento3Ano1 = cbAno.Text
            'efeitos de label no grafico
            m_Chart.Axis(StandardAxis.PrimaryZ).Labels.Add(Faturamento3Ano1)
        ElseIf cbAno.Items.Count = 1 Then
            cbAno.SelectedIndex = 0
            Faturamento3Ano1 = cbAno.Text
            'efeitos de label no grafico
            m_Chart.Axis(StandardAxis.PrimaryZ).Labels.Add(Faturamento3Ano1)
        End If

        ' Second year: index N-2 when N is 3 or more, index 1 when N is 2, none when N is 1.
        If cbAno.Items.Count > 3 Then
            cbAno.SelectedIndex = cbAno.Items.Count - 2
            Faturamento3Ano2 = cbAno.Text
            'efeitos de label no grafico
            m_Chart.Axis(StandardAxis.PrimaryZ).Labels.Add(Faturamento3Ano2)
        ElseIf cbAno.Items.Count = 3 Then
            cbAno.SelectedIndex = cbAno.Items.Count - 2
            Faturamento3Ano2 = cbAno.Text
            'efeitos de label no grafico
            m_Chart.Axis(StandardAxis.PrimaryZ).Labels.Add(Faturamento3Ano2)
        ElseIf cbAno.Items.Count = 2 Then
            cbAno.SelectedIndex = cbAno.Items.Count - 1
            Faturamento3Ano2 = cbAno.Text
            'efeitos de label no grafico
            m_Chart.Axis(StandardAxis.PrimaryZ).Labels.Add(Faturamento3Ano2)
        End If

        ' Third year: always the last item, and only when there are at least 3 items. For any N,
        ' the chart therefore shows the last min(N, 3) years in list order.
        If cbAno.Items.Count > 3 Then
            cbAno.SelectedIndex = cbAno.Items.Count - 1
            Faturamento3Ano3 = cbAno.Text
            'efeitos de label no grafico
            m_Chart.Axis(StandardAxis.PrimaryZ).Labels.Add(Faturamento3Ano3)
        ElseIf cbAno.Items.Count = 3 Then
            cbAno.SelectedIndex = cbAno.Items.Count - 1
            Faturamento3Ano3 = cbAno.Text
            'efeitos de label no grafico
            m_Chart.Axis(StandardAxis.PrimaryZ).Labels.Add(Faturamento3Ano3)
        End If

        ' Each series is created only when its year text was found, so series and Z labels stay
        ' equal in number and order. Every series gets its own fill color and is named after its
        ' year.
        If Faturamento3Ano1 <> "" Then

            'Create a bar series
            m_Bar1 = DirectCast(m_Chart.Series.Add(Xceed.Chart.Core.SeriesType.Bar), BarSeries)

            'This property defines how the bar series will be displayed when
            'another bar series is also added to the chart. In this case, the
            'bar series will not share the same zone (side by side).

            m_Bar1.MultiBarMode = Xceed.Chart.Core.MultiBarMode.Series
            m_Bar1.Name = Faturamento3Ano1

            m_Bar1.DataLabels.Mode = Xceed.Chart.Core.DataLabelsMode.Backdrop

            'Make some modifications to its appearance
            m_Bar1.BarFillEffect.SetSolidColor(Color.FromArgb(56, 89, 150))
            m_Bar1.BarBorder.Color = Color.FromArgb(210, 210, 255)



            'Add the data to the bar series
            Dim series1DataSeries As XC.DataSeriesCollection = m_Bar1.GetDataSeries(Xceed.Chart.Core.DataSeriesMask.AnyType, XC.DataSeriesMask.XArray, False)

            Dim series1NamesAudio As String() = New String() {"Total", "Mes"}

            Dim ds As New DataSet

            ' The year text from cbAno goes straight into the query along with the configured
            ' store. "Total" feeds the bar values and "Mes" the month labels.
            ds = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, "Execute GraficoFaturamentoMesAno " & Faturamento3Ano1 & "," & UsarCLS.ConfigLoja, UsarCLS.TemWEB)

            series1DataSeries.FillFromDataTable(ds.Tables(0), series1NamesAudio)

        End If


        If Faturamento3Ano2 <> "" Then

            'Create a bar series
            m_Bar2 = DirectCast(m_Chart.Series.Add(Xceed.Chart.Core.SeriesType.Bar), BarSeries)

            'This property defines how the bar series will be displayed when
            'another bar series is also added to the chart. In this case, the
            'bar series will not share the same zone (side by side).

            m_Bar2.MultiBarMode = Xceed.Chart.Core.MultiBarMode.Series
            m_Bar2.Name = Faturamento3Ano2

            m_Bar2.DataLabels.Mode = Xceed.Chart.Core.DataLabelsMode.Backdrop


            'Make some modifications to its appearance
            m_Bar2.BarFillEffect.SetSolidColor(Color.DarkGreen)
            m_Bar2.BarBorder.Color = Color.FromArgb(210, 255, 210)


            'Add the data to the bar series
            Dim series2DataSeries As XC.DataSeriesCollection = m_Bar2.GetDataSeries(Xceed.Chart.Core.DataSeriesMask.AnyType, XC.DataSeriesMask.XArray, False)
            Dim series2NamesAudio As String() = New String() {"Total", "Mes"}


            Dim ds As New DataSet

            ds = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, "Execute GraficoFaturamentoMesAno " & Faturamento3Ano2 & "," & UsarCLS.ConfigLoja, UsarCLS.TemWEB)

            series2DataSeries.FillFromDataTable(ds.Tables(0), series2NamesAudio)

        End If

        If Faturamento3Ano3 <> "" Then

            'Create a bar series
            m_Bar3 = DirectCast(m_Chart.Series.Add(Xceed.Chart.Core.SeriesType.Bar), BarSeries)

            'This property defines how the bar series will be displayed when
            'another bar series is also added to the chart. In this case, the
            'bar series will not share the same zone (side by side).

            m_Bar3.MultiBarMode = Xceed.Chart.Core.MultiBarMode.Series
            m_Bar3.Name = Faturamento3Ano3

            m_Bar3.DataLabels.Mode = Xceed.Chart.Core.DataLabelsMode.Backdrop

            'Make some modifications to its appearance
            m_Bar3.BarFillEffect.SetSolidColor(Color.DarkGoldenrod)
            m_Bar3.BarBorder.Color = Color.FromArgb(255, 255, 210)

            'Add the data to the bar series
            Dim series2DataSeries As XC.DataSeriesCollection = m_Bar3.GetDataSeries(Xceed.Chart.Core.DataSeriesMask.AnyType, XC.DataSeriesMask.XArray, False)
            Dim series2NamesAudio As String() = New String() {"Total", "Mes"}

            Dim ds As New DataSet

            ds = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, "Execute GraficoFaturamentoMesAno " & Faturamento3Ano3 & "," & UsarCLS.ConfigLoja, UsarCLS.TemWEB)

            series2DataSeries.FillFromDataTable(ds.Tables(0), series2NamesAudio)


        End If


        ' One repaint after all series are added shows the finished chart at once.
        Grafico1.Refresh()

    End Sub


    ''' <summary>
    ''' Chart and bar series built by the last call of GraficoFaturamento3Anos. They are reassigned
    ''' on every call, and a bar field keeps its old object when its year was not found.
    ''' </summary>
    Private m_Chart As Xceed.Chart.Core.Chart
    Private m_Bar1 As BarSeries
    Private m_Bar2 As BarSeries
    Private m_Bar3 As BarSeries
    Private m_Bar4 As BarSeries
    Private Const m_nBarsCount As Integer = 7

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    Private Sub ChartToolbarControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartToolbarControl1.Click

    End Sub

    Private Sub cbCidade_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cbCidade_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Changing the year, by the user or by GraficoFaturamento3Anos, runs no code, so the chart is
    ''' redrawn only through Filtrar.
    ''' </summary>
    Private Sub cbano_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAno.SelectedIndexChanged

    End Sub

    Private Sub cbano_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAno.SelectionChangeCommitted

    End Sub

    Private Sub panelDadosProduto_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panelDadosProduto.Paint

    End Sub

    Private Sub Grafico1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grafico1.Click

    End Sub
End Class
