' Lets the user pick a UF and environment from the local ConfiguracaoAmbienteNFCe table and apply
' that pair's settings. The constructor reads every row once into Configuracoes, which then feeds
' both combo boxes and the Alterar step. Each UF change refills the environment combo, and Alterar
' passes the rows matching both selections to HelperConfigFM.AlterarConfiguracoes.
Imports ClassesMisterChefNet.Configuracoes

Public Class Frm_Configuracao_Ambiente_FiscalManager

    Public Sub New()
        InitializeComponent()
        carregarDadosIniciais()
    End Sub

    ''' <summary>
    ''' Filled only in the constructor, so table changes made while the form is open are not seen
    ''' here.
    ''' </summary>
    Public Property Configuracoes() As List(Of ConfiguracaoAmbienteNFCe)

    Private Sub carregarDadosIniciais()
        Dim sSQL As String = "SELECT * FROM ConfiguracaoAmbienteNFCe"
        Dim ds As DataSet = Frm_FuncoesFerramentas.ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, sSQL, False, True)
        'Converte o dataset para lista para realizar consultas LINQ
        Me.Configuracoes =
            (From item In ds.Tables(0).Rows
             Select New ConfiguracaoAmbienteNFCe With
                 {
                     .UF = item("UF").Trim,
                     .Ambiente = item("Ambiente").Trim,
                     .Configuracao = item("Configuracao").Trim,
                     .Valor = item("Valor").Trim
                 }).ToList()

        Me.cbUF.DataSource = (From item In Configuracoes
                               Select item.UF
                               Distinct
                              Order By UF).ToList()
        ' Called explicitly so the environment combo matches the UF selected first, before the
        ' user changes anything.
        carregarAmbiente()
    End Sub

    'Carrega os tipos de ambiente
    Private Sub carregarAmbiente()
        Me.cbAmbiente.DataSource = (From item In Me.Configuracoes
                             Where item.UF = Me.cbUF.SelectedValue
                             Select item.Ambiente
                              Distinct
                              Order By Ambiente).ToList()
    End Sub

    Private Sub alterarAmbiente()
        ' Selects every Configuracao/Valor row of the chosen UF and environment pair, not just one
        ' setting.
        Dim configAlterar As List(Of ConfiguracaoAmbienteNFCe) = (From item In Me.Configuracoes
                                Where item.UF = Me.cbUF.SelectedValue _
                                And item.Ambiente = Me.cbAmbiente.SelectedValue).ToList()

        HelperConfigFM.AlterarConfiguracoes(configAlterar)
    End Sub

    Private Sub btnMenuAlterar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAlterar.ItemClick
        alterarAmbiente()
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Me.Close()
    End Sub

    Private Sub cbUF_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbUF.SelectedIndexChanged
        ' Keeps the environment choices limited to those that exist for the newly selected UF.
        carregarAmbiente()
    End Sub
End Class
