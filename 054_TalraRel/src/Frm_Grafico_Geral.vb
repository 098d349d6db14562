' Shows business charts for the configured store on the Grafico1 chart control, with an optional
' year or period chosen by the user. On load the skin is registered and PageLoad fills cboAno with
' the years returned by Grafico_Vendas_Ano. Picking an item in cboGrafico enables or disables
' cboAno, and Filtrar then sends the selected item to one of the chart builders. Each builder
' clears Grafico1, runs a SQL command through ComCLS.RetornaDataSet, binds columns by name with
' FillFromDataTable, and adds header and footer labels. The builders share Grafico1, m_Legend and
' cboAno; the three-year chart also moves cboAno's selection and keeps its chart and series in the
' m_ fields. The item strings tested in Filtrar and in the SelectedIndexChanged handler must match
' the combo items exactly.
Imports Xceed.Chart.GraphicsCore
Imports Xceed.Chart.Core
Imports Xceed.Chart.Standard
Imports System.Drawing
Imports System.Drawing.Font
Imports System.Reflection
Imports TalraRel.FuncoesDados
Imports Xceed.Chart
Imports Xceed.Chart.DataManipulation
Imports Xceed.Chart.Utilities
Imports DevExpress.XtraCharts
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.ComponentModel
Imports ClassesMisterChefNet.TipoDadoConfig
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.Skins
Imports DevExpress.UserSkins

Public Class Frm_Grafico_Geral 
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by GraficoFaturamento3Anos to Grafico1's first chart and overwritten on each run of that
    ''' chart.
    ''' </summary>
    Dim m_Chart As Xceed.Chart.Core.Chart
    ''' <summary>
    ''' m_Bar1 to m_Bar3 are assigned by GraficoFaturamento3Anos, one per plotted year, and replaced
    ''' each time it runs.
    ''' </summary>
    Dim m_Bar1, m_Bar2, m_Bar3, m_Bar4 As Xceed.Chart.Core.BarSeries
    Private Const m_nBarsCount As Integer = 7
    ''' <summary>
    ''' The first legend of Grafico1, fetched again by every bar and pie builder before it sets the
    ''' legend font.
    ''' </summary>
    Private m_Legend As Xceed.Chart.Core.Legend

    Public Sub New()
        ' Assigned before InitializeComponent so the key is already in place when the designer
        ' code builds the chart control.
        Xceed.Chart.Licenser.LicenseKey = "<XCEED_CHART_LICENSE_KEY>"
        InitializeComponent()
    End Sub

    Public Sub PageLoad()
        Me.Cursor = Cursors.WaitCursor
        ' Changing the index raises cboGrafico_SelectedIndexChanged, which sets cboAno.Enabled for
        ' the chart that is now selected.
        cboGrafico.SelectedIndex = 0
        Grafico1.Clear()
        CarregaDadosIniciais()
        ' The footer is built once at load from the user name and the default store text, so it
        ' does not follow later setting changes.
        lblRodape.Text = "Operador: " & ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome & "    Loja atual: " & ComCLS.ConfigLojaPadraoTexto
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Toggles the wait cursor and label; DoEvents lets the form repaint before the long query that
    ''' follows on the UI thread. It also lets other queued input run at that point.
    ''' </summary>
    Public Sub Aguarde(ByVal exibir As Boolean)
        If exibir Then
            Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True
            Application.DoEvents()
        Else
            Cursor = Cursors.Default
            lblAguarde.Visible = False
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' The year list comes from a command built by concatenating the store setting. When
    ''' PreencheComboBox returns False the method leaves early, and cboAno keeps whatever enabled
    ''' state it already had.
    ''' </summary>
    Public Sub CarregaDadosIniciais()
        Aguarde(True)
        If PreencheComboBox(cboAno, "Execute Grafico_Vendas_Ano " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, "Ano", "Ano") = False Then
            Aguarde(False)
            Exit Sub
        End If
        cboAno.Enabled = True
        Aguarde(False)
    End Sub

    ''' <summary>
    ''' The year check only applies while cboAno is enabled, so charts 0003 and 0008, which disable
    ''' it, run without a year. An item that matches no Case draws nothing, and only the wait state
    ''' is cleared.
    ''' </summary>
    Public Sub Filtrar()
        Aguarde(True)
        Me.Cursor = Cursors.WaitCursor
        ' An empty year would otherwise become 0 through Val, or an invalid date in the queries
        ' below, so the user is stopped here.
        If cboAno.Enabled AndAlso String.IsNullOrEmpty(cboAno.Text) Then
            MessageBox.Show("Por favor, preencha o campo ano para realizar a consulta")
            Aguarde(False)
            Exit Sub
        End If
        'graficos gerais por ano
        Select Case cboGrafico.SelectedItem
            Case "0001 - Faturamento Bruto Ano"
                ' Binds the Total column to the bar values and Ano to the labels; the final 1
                ' becomes True for ExibirRodape, so the footer with total and average is shown.
                GraficoBarraVertical(String.Format("Execute GraficoFaturamentoAno {0},{1}", ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, C_numCampo(cboAno.Text, False)), "Total", "Ano", cboGrafico.SelectedItem, "Total: ", "<label>", "Ano: <label> - <value>", "###,###,##0.00", 2, 0, 0, 1)
            Case "0002 - Faturamento Líquido"
                GraficoBarraVertical("Execute GraficoFaturamentoAno 0,100,0", "Total", "Ano", cboGrafico.SelectedItem, "Total: ", "<label>", "Ano: <label> - <value>", "###,###,##0.00", 2, 0, 0, 1)
            Case "0003 - Faturamento Comparativo 3 anos"
                ' GraficoFaturamento3Anos has no handler of its own, so its errors are logged here
                ' and the partly built chart is cleared.
                Try
                    GraficoFaturamento3Anos()
                Catch ex As Exception
                    ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
                    Grafico1.Clear()
                    Grafico1.Refresh()
                End Try
            Case "0004 - Faturamento Mensal"
                ' This command takes the year first and the store second, the reverse of chart
                ' 0001. Fix(Val(...)) turns the text into a whole number, for example "2023" gives
                ' 2023 and non-numeric text gives 0.
                GraficoBarraVertical(String.Format("Execute GraficoFaturamentoMesAno {0},{1}", Fix(Val(cboAno.Text)), ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), "Total", "Mes", cboGrafico.SelectedItem, "Total: ", "<label>", "Mês: <label> - <value>", "###,###,##0.00", 2, 0, 0, 1)
            Case "0005 - Faturamento por Lojas"
                ' One bar per store for the chosen year; this builder always adds the total and
                ' average footer.
                GraficoBarraHorizontal("Execute Grafico_Faturamento_Lojas_ano " & Fix(Val(cboAno.Text)), "Total", "Nome Loja", cboGrafico.SelectedItem, "Total: ", "<label>", "Loja: <label> - <value>", "###,###,##0.00", 2, 0, 0)
            Case "0006 - Vendas por Grupos"
                ' A pie per product group; the "###,###,##0" mask and 0 decimals show whole-number
                ' totals, and legend entries show the label with its percentage.
                GraficoPizza(String.Format("Execute Grafico_Vendas_Grupo {0},{1}", Formata_Texto_Dados(cboAno.Text), ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), "Total", "Grupo", cboGrafico.SelectedItem, "Total: ", "<value>", "<label> <percent>", "###,###,##0", 0, 0, 0)
            Case "0007 - Contas a Pagar Plano 2"
                ' The whole selected year is sent as a day-first date range: for 2023 the strings
                ' are "1/1/2023" and "31/12/2023" before Formata_Data_Dados_ST formats them.
                GraficoPizza(String.Format("Grafico_Contas_Pagar_Plano2 {0},{1},{2}", Formata_Data_Dados_ST("1/1/" & cboAno.Text, "-", False), Formata_Data_Dados_ST("31/12/" & cboAno.Text, "-", False), ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), "Total", "Plano de Contas2", cboGrafico.SelectedItem, "Total: ", "<value>", "<label> <percent>", "###,###,##0", 0, 0, 0)
            Case "0008 - Venda de Produtos por Hora"
                ' The period comes from a modal dialog; after it closes FuncaoPeriodoInicio and
                ' FuncaoPeriodoFinall are read as the range.
                Dim f As New FRM_Periodo
                f.ShowDialog()
                f.Dispose()
                ' An empty start date is treated as a cancelled dialog, and nothing is drawn.
                If FuncaoPeriodoInicio = "" Then
                    Aguarde(False)
                    Exit Sub
                End If
                ' The last argument 0 turns ExibirRodape off, so this hourly chart gets the
                ' average line but no footer.
                GraficoBarraVertical(String.Format("Grafico_Vendas_Produtos_Hora {0},{1},{2}", Formata_Data_Dados_ST(FuncaoPeriodoInicio, "-", False), Formata_Data_Dados_ST(FuncaoPeriodoFinall, "-", False), ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), "Total", "Hora", cboGrafico.SelectedItem, "Total: ", "<label>", "Hora: <label> - <value>", "###,###,##0.00", 2, 0, 0, 0)
        End Select
        Aguarde(False)
    End Sub
#Region "Methods"

    ''' <summary>
    ''' 0003 picks its years from cboAno's own list and 0008 asks for a period in a dialog, so both
    ''' disable the year box; every other chart enables it. Any exception here is ignored.
    ''' </summary>
    Private Sub cboGrafico_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGrafico.SelectedIndexChanged

        Try
            Select Case Me.cboGrafico.SelectedItem
                Case "0001 - Faturamento Bruto Ano", "0002 - Faturamento Líquido"
                    cboAno.Enabled = True
                Case "0003 - Faturamento Comparativo 3 anos"
                    cboAno.Enabled = False
                Case "0004 - Faturamento Mensal"
                    cboAno.Enabled = True
                Case "0005 - Faturamento por Lojas"
                    cboAno.Enabled = True
                Case "0006 - Vendas por Grupos"
                    cboAno.Enabled = True
                Case "0007 - Contas a Pagar Plano 2"
                    cboAno.Enabled = True
                Case "0008 - Venda de Produtos por Hora"
                    cboAno.Enabled = False
            End Select
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        ' Runs the same path as a programmatic call to Filtrar, including the year validation.
        filtrar()
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Me.Close()
    End Sub

#End Region
#Region "Util Methods"

    Private Sub Frm_Grafico_Geral_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The skin assembly is registered before PageLoad so the skin is available when the form
        ' first paints.
        SkinManager.Default.RegisterAssembly(GetType(TaldaviaMisterChefSkinDefault).Assembly)
        PageLoad()
    End Sub
    Private Function SetProperties(ByVal ano As Integer) As String
        cboAno.ItemIndex = ano
        Return cboAno.Text
    End Function

#End Region
#Region "Chart Util"
    Private Shared Function GetDataSetByYear(ByVal ano As String) As DataSet
        Return ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Execute GraficoFaturamentoMesAno " & ano & "," & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)

    End Function

    Private Sub SetHeaderLabel()

    End Sub

    Private Shared Sub ChangeDiagramProperties(ByVal isHorizontal As Boolean, ByVal chartControl As DevExpress.XtraCharts.ChartControl, ByVal seriesType As ViewType)
        If seriesType = ViewType.Bar Then
            Dim diagram As XYDiagram = CType(chartControl.Diagram, XYDiagram)
            diagram.AxisY.Visible = False
            'se for horizontal, isHorizontal = true
            diagram.Rotated = isHorizontal
        End If
    End Sub
    Private Sub ShowChartControl(ByVal chartControl As DevExpress.XtraCharts.ChartControl)
        Me.pnlGraphics.Controls.Clear()
        Me.pnlGraphics.Controls.Add(chartControl)
    End Sub
    Private Function GetYearsList() As List(Of String)
        Dim rowsList As New List(Of DataRow)
        For Each row As DataRow In CType(cboAno.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource.Rows
            rowsList.Add(row)
        Next
        Dim yearsNumberString As Object = rowsList.Count
        Dim yearsList As List(Of String) = Nothing
        If yearsNumberString >= 3 Then
            yearsList = New List(Of String)(New String() {SetProperties(CInt(yearsNumberString - 3)), SetProperties(CInt(yearsNumberString - 2)), SetProperties(CInt(yearsNumberString - 1))})
        ElseIf yearsNumberString = 2 Then
            yearsList = New List(Of String)(New String() {SetProperties(CInt(yearsNumberString - 2)), SetProperties(CInt(yearsNumberString - 1)), SetProperties(0)})
        ElseIf yearsNumberString = 1 Then
            yearsList = New List(Of String)(New String() {SetProperties(0), SetProperties(0)})
        End If
        Return yearsList
    End Function

#End Region
#Region "Graficos"

    ''Barra Vertical
    Public Sub GraficoBarraVertical(ByVal Consulta As String, ByVal Valor1 As String, ByVal Valor2 As String, ByVal Cabecalho As String, ByVal Rodape As String, ByVal FormatoDado As String, ByVal FormatoLegenda As String, ByVal MascaraDado As String, ByVal DecimaisTotal As Integer, ByVal IndiceTabela As Integer, ByVal IndiceCampo As Integer, ByVal ExibirRodape As Boolean)
        ' Draws a single bar series from Consulta: Valor1 names the numeric column and Valor2 the
        ' category column, and FormatoDado, FormatoLegenda and MascaraDado set the label, legend
        ' and value formats. IndiceTabela and IndiceCampo are passed to RetornaTotalDataSet for
        ' the footer total. The steps run in a fixed order: clear, style, query, bind, average
        ' line, optional footer, refresh.
        Try
            ' Resets the control so the header, series and footer added below do not pile up on
            ' those of the previous chart.
            Grafico1.Clear()
            Dim chart1 As Chart = Grafico1.Charts(0)
            ' With the depth and X axes hidden and the Top2D projection, the bars appear as a flat
            ' chart with only the value axis.
            chart1.Axis(StandardAxis.Depth).Visible = False
            chart1.Axis(StandardAxis.PrimaryX).Visible = False
            'Usamos uma projeção predefinida para exibir o gráfico em 2D
            chart1.View.SetPredefinedProjection(PredefinedProjection.Top2D)

            '@Criaremos um novo BarSeries no gráfico
            Dim serie1 As BarSeries = CType(chart1.Series.Add(SeriesType.Bar), BarSeries)
            Dim bIsDiagramSeries As Boolean = (serie1.BarStyle = BarStyle.SmoothEdgeBar OrElse serie1.BarStyle = BarStyle.CutEdgeBar)

            ' Values are shown with the caller's mask, for example "###,###,##0.00" gives two
            ' decimals with group separators.
            serie1.Values.ValueFormatting.Format = ValueFormat.Custom
            serie1.Values.ValueFormatting.CustomFormat = MascaraDado
            serie1.DataLabels.Format = FormatoDado
            serie1.Legend.Format = FormatoLegenda
            serie1.Appearance.FillMode = AppearanceFillMode.Border
            serie1.BarStyle = BarStyle.Cylinder
            serie1.Legend.Mode = SeriesLegendMode.DataItems
            ' Origin 0 makes every bar start at zero, so negative totals point downward.
            serie1.Origin = 0

            Dim labelTitulo As ChartLabel = Me.Grafico1.Labels.AddHeader(Cabecalho)
            labelTitulo.TextProps.Backplane.Visible = False
            labelTitulo.TextProps.FillEffect.Color = Color.DarkBlue
            labelTitulo.TextProps.Shadow.Type = ShadowType.Blur
            labelTitulo.TextProps.HorzAlign = HorzAlign.Center
            labelTitulo.TextProps.VertAlign = VertAlign.Center
            labelTitulo.HorizontalMargin = 2.0F
            labelTitulo.VerticalMargin = 2.0F

            'obtemos a coleção de séries de dados dos valores e dos valores x do BarSeries
            Dim series As DataSeriesCollection = serie1.GetDataSeries(DataSeriesMask.ValuesX Or DataSeriesMask.Values)

            'vamos criar uma lista com a ordem de bind dos campos do nosso DB(que deve estar na coleção de valores)
            Dim campos() As String

            ReDim campos(1)
            campos(0) = Valor1 : campos(1) = Valor2

            'Rellenamos la colección de series de datos usando el método FillFromDataTable.
            'Este mÃ©todo acepta una matriz de string como segundo parÃ¡metro el cual especifica
            'los campos en la tabla que serÃ¡n usados para rellenar los objetos de la serie
            'respectiva.  Las cadenas especificadas deben aparecer en el mismo orden que
            'series de datos en la colecciÃ³n, y deben ser los mismos nombres de los campos
            'usados por la tabla de donde los datos deben ser leidos.

            m_Legend = Grafico1.Legends(0)
            ' The font is set again on every build because the same legend object is shared by all
            ' builders.
            m_Legend.Data.TextProps.Font = New System.Drawing.Font("Arial", 8)

            Dim DS As New DataSet
            ' The query runs synchronously; a result with no tables makes Tables(0) throw, and the
            ' Catch below logs the error and clears the chart.
            DS = ComCLS.RetornaDataSet(ConexaoFuncoesDados, Consulta, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
            ' With no rows the method returns after the message, so there is no average line, no
            ' footer and no Refresh call.
            If DS.Tables(0).Rows.Count > 0 Then
                series.FillFromDataTable(DS.Tables(0), campos)
            Else
                MessageBox.Show(Me, "Nenhuma informação encontrada no período selecionado!", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' AVERAGE over the value series yields a one-element series whose index 0 is the mean.
            ' For example, totals 100, 200 and 300 give 200, and the red line is drawn at 200 on
            ' the Y axis.
            Dim xEquation As New FunctionCalculator()
            xEquation.Arguments.Clear()
            xEquation.Arguments.Add(serie1.Values)
            xEquation.Expression = "AVERAGE(" & serie1.Values.Name & ")"
            Dim calculatedColumn As DataSeries = CType(xEquation.Calculate(), DataSeries)
            Dim Media As Xceed.Chart.Core.AxisConstLine
            Media = chart1.Axis(StandardAxis.PrimaryY).ConstLines.Add()
            Media.LineProperties.Width = 2
            Media.LineProperties.Color = Color.Red
            Media.Value = calculatedColumn.GetValueForIndex(0)

            If ExibirRodape Then
                Dim ValorPeriodo As String = ""
                ' A mean of zero or below is left out of the footer, for example when every total
                ' is 0.
                If Media.Value > 0 Then
                    ValorPeriodo = " - Média: " & FormatNumber(Media.Value, 2)
                End If
                ' For totals 100, 200 and 300 with DecimaisTotal 2, the footer reads like "Total:
                ' 600.00 - Média: 200.00", with separators taken from the current culture.
                Dim rodapelabel As Xceed.Chart.Standard.ChartLabel = Grafico1.Labels.AddFooter(Rodape & FormatNumber(RetornaTotalDataSet(DS, IndiceTabela, IndiceCampo), DecimaisTotal) & ValorPeriodo)
                rodapelabel.TextProps.Backplane.Visible = False
                rodapelabel.TextProps.FillEffect.Color = Color.DarkBlue

            End If
            Grafico1.Refresh()
        Catch ex As Exception
            ' Any failure, including a missing column name in campos, is logged and the chart is
            ' cleared so a half-built chart is not left on screen.
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)

            Grafico1.Clear()
            Grafico1.Refresh()
        End Try

    End Sub

    ''Barra Horizontal
    Public Sub GraficoBarraHorizontal(ByVal Consulta As String, ByVal Valor1 As String, ByVal Valor2 As String, ByVal Cabecalho As String, ByVal Rodape As String, ByVal FormatoDado As String, ByVal FormatoLegenda As String, ByVal MascaraDado As String, ByVal DecimaisTotal As Integer, ByVal IndiceTabela As Integer, ByVal IndiceCampo As Integer)
        ' Same layout as the vertical chart, but the footer with total and average is always
        ' added. On zero rows the message is shown and the chart keeps only its title.
        Try

            ' The steps mirror GraficoBarraVertical line for line, so a change to one usually
            ' needs repeating in the other.
            Grafico1.Clear()
            Dim chart1 As Chart = Grafico1.Charts(0)
            chart1.Axis(StandardAxis.Depth).Visible = False
            chart1.Axis(StandardAxis.PrimaryX).Visible = False

            'Usamos uma projeção predefinida para exibir o gráfico em 2D
            chart1.View.SetPredefinedProjection(PredefinedProjection.Top2D)

            '@Criaremos um novo BarSeries no gráfico
            Dim serie1 As BarSeries = CType(chart1.Series.Add(SeriesType.Bar), BarSeries)
            Dim bIsDiagramSeries As Boolean = (serie1.BarStyle = BarStyle.SmoothEdgeBar OrElse serie1.BarStyle = BarStyle.CutEdgeBar)
            serie1.Values.ValueFormatting.Format = ValueFormat.Custom
            serie1.Values.ValueFormatting.CustomFormat = MascaraDado
            serie1.DataLabels.Format = FormatoDado
            serie1.Legend.Format = FormatoLegenda
            serie1.Appearance.FillMode = AppearanceFillMode.Border
            serie1.BarStyle = BarStyle.Cylinder
            serie1.Legend.Mode = SeriesLegendMode.DataItems
            serie1.Origin = 0

            Dim labelTitulo As ChartLabel = Me.Grafico1.Labels.AddHeader(Cabecalho)
            labelTitulo.TextProps.Backplane.Visible = False
            labelTitulo.TextProps.FillEffect.Color = Color.DarkBlue
            labelTitulo.TextProps.Shadow.Type = ShadowType.Blur
            labelTitulo.TextProps.HorzAlign = HorzAlign.Center
            labelTitulo.TextProps.VertAlign = VertAlign.Center
            labelTitulo.HorizontalMargin = 2.0F
            labelTitulo.VerticalMargin = 2.0F


            'obtemos a coleção de séries de dados dos valores e dos valores x do BarSeries
            Dim series As DataSeriesCollection = serie1.GetDataSeries(DataSeriesMask.ValuesX Or DataSeriesMask.Values)

            'vamos criar uma lista com a ordem de bind dos campos do nosso DB(que deve estar na coleção de valores)
            Dim campos() As String

            ReDim campos(1)
            campos(0) = Valor1 : campos(1) = Valor2

            'Rellenamos la colección de series de datos usando el método FillFromDataTable.
            'Este mÃ©todo acepta una matriz de string como segundo parÃ¡metro el cual especifica
            'los campos en la tabla que serÃ¡n usados para rellenar los objetos de la serie
            'respectiva.  Las cadenas especificadas deben aparecer en el mismo orden que
            'series de datos en la colecciÃ³n, y deben ser los mismos nombres de los campos
            'usados por la tabla de donde los datos deben ser leidos.

            m_Legend = Grafico1.Legends(0)
            m_Legend.Data.TextProps.Font = New System.Drawing.Font("Arial", 8)

            Dim DS As New DataSet
            DS = ComCLS.RetornaDataSet(ConexaoFuncoesDados, Consulta, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
            ' The empty-result exit here also skips the average line and the footer.
            If DS.Tables(0).Rows.Count > 0 Then
                series.FillFromDataTable(DS.Tables(0), campos)
            Else
                MessageBox.Show(Me, "Nenhuma informação encontrada no período selecionado!", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim xEquation As New FunctionCalculator()
            xEquation.Arguments.Clear()
            xEquation.Arguments.Add(serie1.Values)
            xEquation.Expression = "AVERAGE(" & serie1.Values.Name & ")" 'cria o calculo para media
            Dim calculatedColumn As DataSeries = CType(xEquation.Calculate(), DataSeries)
            Dim Media As Xceed.Chart.Core.AxisConstLine
            Media = chart1.Axis(StandardAxis.PrimaryY).ConstLines.Add()
            Media.LineProperties.Width = 2
            Media.LineProperties.Color = Color.Red
            Media.Value = calculatedColumn.GetValueForIndex(0)

            Dim ValorPeriodo As String = ""
            If Media.Value > 0 Then
                ValorPeriodo = " - Média: " & FormatNumber(Media.Value, 2)
            End If
            Dim rodapelabel As Xceed.Chart.Standard.ChartLabel = Grafico1.Labels.AddFooter(Rodape & FormatNumber(RetornaTotalDataSet(DS, IndiceTabela, IndiceCampo), DecimaisTotal) & ValorPeriodo)
            ' This footer gets a margin of 10, which the vertical builder does not set.
            rodapelabel.VerticalMargin = 10
            rodapelabel.TextProps.Backplane.Visible = False
            rodapelabel.TextProps.FillEffect.Color = Color.DarkBlue

            Grafico1.Refresh()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)

            Grafico1.Clear()
            Grafico1.Refresh()
        End Try

    End Sub

    ''PIZZA
    Public Sub GraficoPizza(ByVal Consulta As String, ByVal Valor1 As String, ByVal Valor2 As String, ByVal Cabecalho As String, ByVal Rodape As String, ByVal FormatoDado As String, ByVal FormatoLegenda As String, ByVal MascaraDado As String, ByVal DecimaisTotal As Integer, ByVal IndiceTabela As Integer, ByVal IndiceCampo As Integer)

        ' Declared outside the Try so the footer label can be built after the series is bound.
        Dim labelTotal As ChartLabel

        ' Unlike the bar builders there is no row-count check, so the result is bound and the
        ' footer built even when the query returns no rows.
        Try
            Grafico1.Clear()
            Dim chart1 As Chart = Grafico1.Charts(0)
            Dim serie1 As PieSeries = CType(chart1.Series.Add(SeriesType.Pie), PieSeries)

            serie1.Values.ValueFormatting.Format = ValueFormat.Custom
            serie1.Values.ValueFormatting.CustomFormat = MascaraDado

            serie1.Appearance.FillMode = AppearanceFillMode.Border
            serie1.PieStyle = PieStyle.Style3D
            serie1.Legend.Mode = SeriesLegendMode.DataItems
            serie1.DataLabels.Format = FormatoDado
            serie1.Legend.Format = FormatoLegenda

            serie1.TotalValueFormatting.Format = ValueFormat.Custom

            m_Legend = Grafico1.Legends(0)
            ' Lets the legend spread the pie's data items over as many as 10 columns instead of
            ' one long list.
            m_Legend.Data.ColCount = 10

            m_Legend.Data.TextProps.Font = New System.Drawing.Font("Arial", 8)

            Dim labelTitulo As ChartLabel = Me.Grafico1.Labels.AddHeader(Cabecalho)
            labelTitulo.TextProps.Backplane.Visible = False
            labelTitulo.TextProps.FillEffect.Color = Color.DarkBlue
            labelTitulo.TextProps.Shadow.Type = ShadowType.Blur
            labelTitulo.TextProps.HorzAlign = HorzAlign.Center
            labelTitulo.TextProps.VertAlign = VertAlign.Center
            labelTitulo.HorizontalMargin = 2.0F
            labelTitulo.VerticalMargin = 2.0F

            'obtemos a coleção de séries de dados dos valores e dos valores x do PieSeries
            Dim series As DataSeriesCollection = serie1.GetDataSeries(DataSeriesMask.ValuesX Or DataSeriesMask.Values)
            Dim campos() As String

            ReDim campos(1)
            ' campos(0) fills the slice values and campos(1) the slice labels, in the order the
            ' collection was requested above.
            campos(0) = Valor1 : campos(1) = Valor2
            Dim DS As New DataSet
            DS = ComCLS.RetornaDataSet(ConexaoFuncoesDados, Consulta, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
            series.FillFromDataTable(DS.Tables(0), campos)
            ' Depth and projection are set after binding; the pie is drawn with PieStyle.Style3D
            ' at a depth of 18.
            Grafico1.Charts(0).Depth = 18 'define profundidade visual
            Grafico1.Charts(0).View.SetPredefinedProjection(1)
            'CRIA  RODAPE
            labelTotal = Grafico1.Labels.AddFooter(Rodape & FormatNumber(RetornaTotalDataSet(DS, IndiceTabela, IndiceCampo), DecimaisTotal))
            labelTotal.TextProps.Backplane.Visible = False
            labelTotal.TextProps.FillEffect.Color = Color.DarkBlue
            Grafico1.Refresh()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)

            Grafico1.Clear()
            Grafico1.Refresh()
        End Try

    End Sub

    ''' <summary>
    ''' Compares monthly revenue for up to three years from cboAno's list as separate bar rows in a
    ''' 3D chart. It reads each year by moving cboAno.ItemIndex, so afterwards the box shows the
    ''' last year read. It has no Try of its own and relies on the handler in Filtrar.
    ''' </summary>
    Public Sub GraficoFaturamento3Anos()


        ' The cast assumes the lookup's DataSource supports IListSource, as a DataTable does; an
        ' empty list shows the message and draws nothing.
        If CType(CType(Me.cboAno.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, IListSource).GetList.Count = 0 Then
            MsgBox("Não existe movimento para este gráfico", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        Grafico1.Clear()

        ' Selects GDI+ rendering, and the trackball operation added next lets the user rotate the
        ' 3D chart with the mouse.
        Grafico1.Settings.RenderDevice = Xceed.Chart.GraphicsCore.RenderDevice.GDIPlus


        Grafico1.InteractivityOperations.Add(New TrackballDragOperation())


        ' A fixed light background separates this 3D chart from the flat charts, which keep the
        ' control's default.
        Grafico1.Background.FillEffect.SetSolidColor(Color.FromArgb(232, 237, 245))

        Dim labelTitulo As ChartLabel = Me.Grafico1.Labels.AddHeader(Me.cboGrafico.Text)
        labelTitulo.TextProps.Backplane.Visible = False
        labelTitulo.TextProps.Shadow.Type = Xceed.Chart.GraphicsCore.ShadowType.Blur
        labelTitulo.TextProps.HorzAlign = Xceed.Chart.GraphicsCore.HorzAlign.Center
        labelTitulo.TextProps.VertAlign = Xceed.Chart.GraphicsCore.VertAlign.Center
        labelTitulo.HorizontalMargin = 2.0F
        labelTitulo.VerticalMargin = 2.0F


        m_Chart = Grafico1.Charts(0)
        m_Chart.Width = 60.0F
        m_Chart.Height = 25.0F
        m_Chart.Depth = 45.0F
        ' Individual margin mode makes the chart use the Margins rectangle given next rather than
        ' automatic placement.
        m_Chart.MarginMode = MarginMode.Individual

        m_Chart.Margins = New RectangleF(15.0F, 15.0F, 70.0F, 70.0F)
        m_Chart.View.SetPredefinedProjection(PredefinedProjection.Isometric3D)


        ' Tilts the view 10 units more than the isometric preset so the three rows of bars are
        ' easier to tell apart.
        m_Chart.View.Elevation += 10

        ' Automatic depth labels are turned off so the year labels added below name the rows;
        ' labels are added in the same order as the series, so label k names series k.
        CType(m_Chart.Axis(StandardAxis.Depth).DimensionScale, Xceed.Chart.Core.AxisScale).AutoLabels = False

        m_Chart.Axis(StandardAxis.PrimaryX).Visible = False

        Dim Ano1, Ano2, Ano3 As String
        Ano1 = ""
        Ano2 = ""
        Ano3 = ""


        ' The three If chains pick list indexes from the count n. For n over 3 they pick n-3, n-2
        ' and n-1, the last three entries; for example n=5 gives 2, 3 and 4. For n=3 they pick 0,
        ' 1 and 2, for n=2 only 0 and 1, and for n=1 only 0.
        If CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count > 3 Then
            Me.cboAno.ItemIndex = CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count - 3
            Ano1 = Me.cboAno.Text
            m_Chart.Axis(StandardAxis.Depth).Labels.Add(Ano1)

        ElseIf CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count = 3 Then
            Me.cboAno.ItemIndex = CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count - 3
            Ano1 = Me.cboAno.Text
            m_Chart.Axis(StandardAxis.Depth).Labels.Add(Ano1)
        ElseIf CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count = 2 Then
            Me.cboAno.ItemIndex = CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count - 2
            Ano1 = Me.cboAno.Text
            m_Chart.Axis(StandardAxis.Depth).Labels.Add(Ano1)
        ElseIf CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count = 1 Then
            Me.cboAno.ItemIndex = 0
            Ano1 = Me.cboAno.Text
            m_Chart.Axis(StandardAxis.Depth).Labels.Add(Ano1)
        End If
        If CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count > 3 Then
            Me.cboAno.ItemIndex = CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count - 2
            Ano2 = Me.cboAno.Text
            m_Chart.Axis(StandardAxis.Depth).Labels.Add(Ano2)
        ElseIf CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count = 3 Then
            Me.cboAno.ItemIndex = CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count - 2
            Ano2 = Me.cboAno.Text
            m_Chart.Axis(StandardAxis.Depth).Labels.Add(Ano2)
        ElseIf CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count = 2 Then
            Me.cboAno.ItemIndex = CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count - 1
            Ano2 = Me.cboAno.Text
            m_Chart.Axis(StandardAxis.Depth).Labels.Add(Ano2)
        End If
        ' With fewer than three years Ano3 stays empty, and its series is skipped below.
        If CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count > 3 Then
            Me.cboAno.ItemIndex = CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count - 1
            Ano3 = Me.cboAno.Text
            m_Chart.Axis(StandardAxis.Depth).Labels.Add(Ano3)
        ElseIf CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count = 3 Then
            Me.cboAno.ItemIndex = CType(Me.cboAno.Properties.DataSource, IListSource).GetList.Count - 1
            Ano3 = Me.cboAno.Text
            m_Chart.Axis(StandardAxis.Depth).Labels.Add(Ano3)
        End If

        Dim campos() As String
        If Ano1 <> "" Then
            m_Bar1 = CType(m_Chart.Series.Add(Xceed.Chart.Core.SeriesType.Bar), Xceed.Chart.Core.BarSeries)
            ' Series mode puts each year in its own row along the depth axis, so the same month of
            ' different years sits side by side instead of stacking.
            m_Bar1.MultiBarMode = Xceed.Chart.Core.MultiBarMode.Series
            ' The series name is the year text, so the legend identifies each row by year.
            m_Bar1.Name = Ano1
            m_Bar1.DataLabels.Mode = DataLabelsMode.None
            m_Bar1.BarFillEffect.SetSolidColor(Color.FromArgb(56, 89, 150))

            m_Bar1.BarBorder.Color = Color.FromArgb(210, 210, 255)
            Dim series As DataSeriesCollection = m_Bar1.GetDataSeries(DataSeriesMask.ValuesX Or DataSeriesMask.Values)


            ReDim campos(1)
            campos(0) = "Total" : campos(1) = "Mes"

            Dim DS As New DataSet
            ' Same monthly command as chart 0004, year first and store second, binding Total to
            ' the bar values and Mes to the month labels.
            DS = ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Execute GraficoFaturamentoMesAno " & Ano1 & "," & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
            series.FillFromDataTable(DS.Tables(0), campos)

        End If
        If Ano2 <> "" Then
            m_Bar2 = CType(m_Chart.Series.Add(Xceed.Chart.Core.SeriesType.Bar), Xceed.Chart.Core.BarSeries)
            m_Bar2.MultiBarMode = Xceed.Chart.Core.MultiBarMode.Series
            m_Bar2.Name = Ano2
            m_Bar2.DataLabels.Mode = DataLabelsMode.None
            ' Each year gets its own fill and border colour so the rows stay distinguishable in
            ' the legend and in 3D.
            m_Bar2.BarFillEffect.SetSolidColor(Color.DarkGreen)
            m_Bar2.BarBorder.Color = Color.FromArgb(210, 255, 210)
            Dim series2 As DataSeriesCollection = m_Bar2.GetDataSeries(DataSeriesMask.ValuesX Or DataSeriesMask.Values)

            ReDim campos(1)
            campos(0) = "Total" : campos(1) = "Mes"
            Dim DS2 As New DataSet
            DS2 = ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Execute GraficoFaturamentoMesAno " & Ano2 & "," & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
            series2.FillFromDataTable(DS2.Tables(0), campos)
        End If
        If Ano3 <> "" Then
            m_Bar3 = CType(m_Chart.Series.Add(Xceed.Chart.Core.SeriesType.Bar), Xceed.Chart.Core.BarSeries)
            m_Bar3.MultiBarMode = Xceed.Chart.Core.MultiBarMode.Series
            m_Bar3.Name = Ano3
            m_Bar3.DataLabels.Mode = DataLabelsMode.None
            m_Bar3.BarFillEffect.SetSolidColor(Color.DarkGoldenrod)
            m_Bar3.BarBorder.Color = Color.FromArgb(255, 255, 210)
            Dim series3 As DataSeriesCollection = m_Bar3.GetDataSeries(DataSeriesMask.ValuesX Or DataSeriesMask.Values)

            ReDim campos(1)
            campos(0) = "Total" : campos(1) = "Mes"
            Dim DS3 As New DataSet
            DS3 = ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Execute GraficoFaturamentoMesAno " & Ano3 & "," & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
            ' A year whose query returns no rows gives an empty series; unlike the other builders,
            ' this chart shows no message for missing data.
            series3.FillFromDataTable(DS3.Tables(0), campos)
        End If
        ' Redraws once after all series are added, so the user sees the finished comparison rather
        ' than partial rows.
        Grafico1.Refresh()

    End Sub
#End Region

End Class
