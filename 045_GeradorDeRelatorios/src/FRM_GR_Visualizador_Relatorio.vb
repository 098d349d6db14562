Imports ClassesMisterChefNet
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting

''' <summary>
''' Resultado de um relatório do gerador: o SQL com os parâmetros já trocados (FRM_GR_Execute) em
''' grade, agrupado pelas colunas e totalizado (soma, mínimo, máximo, contagem, média) pelos campos
''' que o construtor gravou, separados por ";". O modo de exibição escolhe a visualização em grade
''' (Relatório) ou a exportação direta para texto, Excel ou Html.
''' </summary>
Public Class FRM_GR_Visualizador_Relatorio
    Inherits DevExpress.XtraEditors.XtraForm

    Public ConsultaSql, TituloSql, SubTituloSql As String
    Public ColunasAgrupamentoSql As String
    Public SomarSql, MinimoSql, MaximoSql, ContarSql, Media As String
    Public ModoExibicao As Integer

    Private Const Diretorio As String = "C:\Ms\SelleRioNet\Relatorios\GeradorDeRelatorios\"

    Private Sub FRM_GR_Visualizador_Relatorio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        lblTitulo.Text = TituloSql
        lblSubTitulo.Text = SubTituloSql
        If CarregaRelatorio() = False Then
            Exit Sub
        End If
        ' 0 Relatório fica na grade; 1 não tem uso
        Select Case ModoExibicao
            Case 2
                FuncoesDados.ExportaRelatoriosTXT(GridControl1, Diretorio, "Relatorio.txt", "Arquivos Texto (*.txt)|*.txt")
            Case 3
                FuncoesDados.ExportaRelatoriosExcel(GridControl1, Diretorio, "Relatorio.xls", "Arquivos Excel (*.xls)|*.xls")
            Case 4
                FuncoesDados.ExportaRelatoriosHTML(GridControl1, Diretorio, "Relatorio.html", "Arquivos Html (*.html)|*.html")
        End Select
    End Sub

    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Try
            Cursor.Current = Cursors.WaitCursor
            If FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl1, ConsultaSql, Configuracoes.Config.TemWEB) = False Then
                Exit Function
            End If
            Totaliza(SomarSql, SummaryItemType.Sum, "{0:n2}")
            Totaliza(MinimoSql, SummaryItemType.Min, "Mín. {0:n2}")
            Totaliza(MaximoSql, SummaryItemType.Max, "Máx. {0:n2}")
            Totaliza(ContarSql, SummaryItemType.Count, "{0}")
            Totaliza(Media, SummaryItemType.Average, "Média {0:n2}")
            For Each Coluna As GridColumn In Colunas(ColunasAgrupamentoSql)
                Coluna.Group()
            Next
            GridView1.ExpandAllGroups()
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' As colunas da grade cujos nomes a lista (separada por ";") traz, sem distinguir maiúsculas.
    ''' </summary>
    Private Function Colunas(ByVal Lista As String) As List(Of GridColumn)
        Dim Retorno As New List(Of GridColumn)
        If Lista Is Nothing Then Return Retorno
        For Each Nome As String In Lista.Split(";"c)
            For Each Coluna As GridColumn In GridView1.Columns
                If Nome.Trim <> "" AndAlso String.Compare(Coluna.FieldName, Nome.Trim.Replace("[", "").Replace("]", ""), True) = 0 Then
                    Retorno.Add(Coluna)
                End If
            Next
        Next
        Return Retorno
    End Function

    Private Sub Totaliza(ByVal Lista As String, ByVal Tipo As SummaryItemType, ByVal Formato As String)
        For Each Coluna As GridColumn In Colunas(Lista)
            Coluna.SummaryItem.SummaryType = Tipo
            Coluna.SummaryItem.FieldName = Coluna.FieldName
            Coluna.SummaryItem.DisplayFormat = Formato
            GridView1.GroupSummary.Add(Tipo, Coluna.FieldName, Coluna, Formato)
            GridView1.OptionsView.ShowFooter = True
        Next
    End Sub

    Private Function TemDados() As Boolean
        If GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Return False
        End If
        Return True
    End Function

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        If TemDados() = False Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        Try
            Dim link As New PrintableComponentLink(New PrintingSystem())
            link.Component = GridControl1
            FuncoesDados.TituloRelatorio = TituloSql
            FuncoesDados.SubTituloRelatorio = SubTituloSql
            FuncoesDados.DataInicio = ""
            FuncoesDados.DataFim = ""
            FuncoesDados.Figura = New Bitmap(1, 1)
            AddHandler link.CreateMarginalHeaderArea, New CreateAreaEventHandler(AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea)
            link.PageHeaderFooter = Nothing
            link.Landscape = True
            link.CreateDocument()
            link.ShowPreviewDialog()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        If TemDados() Then FuncoesDados.ExportaRelatoriosExcel(GridControl1, Diretorio, "Relatorio.xls", "Arquivos Excel (*.xls)|*.xls")
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        If TemDados() Then FuncoesDados.ExportaRelatoriosHTML(GridControl1, Diretorio, "Relatorio.html", "Arquivos Html (*.html)|*.html")
    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        If TemDados() Then FuncoesDados.ExportaRelatoriosTXT(GridControl1, Diretorio, "Relatorio.txt", "Arquivos Texto (*.txt)|*.txt")
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Me.Close()
    End Sub

End Class
