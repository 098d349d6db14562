Imports ClassesMisterChefNet

''' <summary>
''' Meus Relatórios: os relatórios gravados no construtor ([ConsultaSQL]); o escolhido é executado
''' por FuncoesDados.TelaExecutar (parâmetros, grade e exportação).
''' </summary>
Public Class FRM_GR_Relatorios
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_GR_Relatorios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        lblRodaPe.Text = " F2 - Executar        Operador: " & Configuracoes.Config.ConfigUsuarioNome
        CarregaRelatorios()
    End Sub

    Private Function CarregaRelatorios() As Boolean
        CarregaRelatorios = False
        Try
            If FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl1, "Execute ConsultaSQL_Seleciona_Todos_Registros", Configuracoes.Config.TemWEB) = False Then
                Exit Function
            End If
            ' só título, subtítulo e grupo aparecem; o SQL e as colunas de totalização ficam na linha
            For Each coluna As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                coluna.Visible = {"CodigoSQL", "TituloSQL", "SubTituloSQL", "GrupoSQL"}.Contains(coluna.FieldName)
            Next
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Executa o relatório da linha em foco: o SQL volta com as aspas que o construtor gravou
    ''' como "|".
    ''' </summary>
    Private Function ExecutaRelatorio() As Boolean
        ExecutaRelatorio = False
        Try
            If GridView1.DataRowCount = 0 Or GridView1.FocusedRowHandle < 0 Then
                FuncoesDados.MontaMsgBox("Nenhum relatório selecionado !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            Dim Linha As DataRow = GridView1.GetFocusedDataRow()
            Return FuncoesDados.TelaExecutar(False, Configuracoes.Config.TemWEB,
                                             Texto(Linha("ConsultaSQL")).Replace("|", "'"),
                                             Texto(Linha("TituloSQL")), Texto(Linha("SubTituloSQL")),
                                             Texto(Linha("ColunasAgrupamentoSQL")), Texto(Linha("SomarSQL")),
                                             Texto(Linha("MinimoSQL")), Texto(Linha("MaximoSQL")),
                                             Texto(Linha("ContarSQL")), Texto(Linha("MediaSQL")),
                                             CInt(Linha("ModoExibicaoSQL")))
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function Texto(ByVal Valor As Object) As String
        If IsDBNull(Valor) Then Return ""
        Return Convert.ToString(Valor)
    End Function

    Private Sub btnMenuExecutar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExecutar.ItemClick
        ExecutaRelatorio()
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        ExecutaRelatorio()
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            If FuncoesDados.MontaMsgBox("Deseja encerrar a tela?", 4, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

End Class
