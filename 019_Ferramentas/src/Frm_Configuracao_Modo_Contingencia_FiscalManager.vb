''' <summary>
''' Lets the user pick manual or automatic contingency and stores the choice as the
''' CONTINGENCIA_AUTOMATICA setting through HelperConfigFM. The constructor fills the combo, then
''' preselects the stored value. The Alterar button saves the selected index back as text.
''' </summary>
Public Class Frm_Configuracao_Modo_Contingencia_FiscalManager

#Region "Construtor"

    Public Sub New()
        InitializeComponent()
        carregarDadosIniciais()
    End Sub

#End Region

#Region "Methods"

    Private Sub carregarDadosIniciais()
        ' The order matters: each item's index equals its stored key, so "1" selects automatic;
        ' reordering breaks both loading and saving.
        cbModo.Items.Add(New DictionaryEntry("0", "Contingência Manual"))
        cbModo.Items.Add(New DictionaryEntry("1", "Contingência Automática"))

        Dim modo As String = HelperConfigFM.ObterValorConfiguracao("CONTINGENCIA_AUTOMATICA")

        ' Any empty or unknown value leaves the combo unselected.
        If Not String.IsNullOrWhiteSpace(modo) AndAlso {"0", "1"}.Contains(modo) Then
            cbModo.SelectedIndex = CInt(modo)
        End If
    End Sub

    Private Sub alterarModoContingencia()
        ' Nothing is saved while no mode is selected.
        If cbModo.SelectedIndex < 0 Then Exit Sub
        Dim listaConfiguracao As New List(Of ConfiguracaoAmbienteNFCe)
        listaConfiguracao.Add(New ConfiguracaoAmbienteNFCe() With
                              {.Configuracao = "CONTINGENCIA_AUTOMATICA",
                               .Valor = CStr(cbModo.SelectedIndex)})
        HelperConfigFM.AlterarConfiguracoes(listaConfiguracao)
    End Sub

#End Region

#Region "Events"

    Private Sub btnMenuAlterar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAlterar.ItemClick
        alterarModoContingencia()
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Close()
    End Sub

#End Region

End Class
