Partial Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkIEisento As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents chkFidelidadeWeb As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents lblCPFNota As System.Windows.Forms.Label
    Friend WithEvents cbCPFNota As Stimulsoft.Controls.StiComboBox
    Friend WithEvents chkCpfNoCupomFiscalFidelidade As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents btnMenuCadastrarTimes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtNomeTimeFutebol As Controles.TextoNumerico
    Friend WithEvents lblNomeTime As System.Windows.Forms.Label
    Friend WithEvents OutlookPanelEnderecos As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents gridControlEnderecos As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridViewEnderecos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColIdentificacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEndereco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNumero As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents btnCadastroEnderecos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ColAtivo As DevExpress.XtraGrid.Columns.GridColumn

    Public Sub New()
        AberturaTela = True
        User = "Exemplo Comercial Ltda"
        Email = "licenca@mail.example"
        RegCode = "VINTASOFT_REG_CODE_PLACEHOLDER"
        Vintasoft.Twain.TwainEnvironment.Register(User, Email, RegCode)
        InitializeComponent()
        _deviceManager = New Vintasoft.Twain.DeviceManager(Me)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFocoPesquisa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAnterior As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProximo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuVoltaPanels As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuHistorico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuAtualizaTaxaEntrega As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuMapa As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuMapaRua As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMapaCep As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblEndereco As System.Windows.Forms.Label
    Friend WithEvents txtEndereco As Controles.TextoNumerico

End Class
