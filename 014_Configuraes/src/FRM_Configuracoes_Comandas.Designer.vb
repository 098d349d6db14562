Partial Class FRM_Configuracoes_Comandas
    Inherits System.Windows.Forms.Form

    Private ModeloPadraoAnterior As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblTopo As System.Windows.Forms.Label
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuTestaSelecionada As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTesteGeral As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTestaSelecionada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConfigSerialPadrao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConfigSerialAuxiliar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroSetores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl6 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl7 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl8 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl9 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox

    Private ModeloAuxiliarAnterior As Integer = 0

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents StiGroupBox15 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents StiGroupBox1 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents cbPadraoAvanco As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbPadraoTentativas As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbPadraoChecagem As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbPadraoCorte As Stimulsoft.Controls.StiComboBox
    Friend WithEvents CbPadraoImpressora As Stimulsoft.Controls.StiComboBox
    Friend WithEvents CbPadraoPorta As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CbPadraoComputador As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CbImpressoraSelecionada As Stimulsoft.Controls.StiComboBox
    Friend WithEvents StiGroupBox3 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents lblIP As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblDominio As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblComputador As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents StiGroupBox2 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkAuxiliar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CbAuxiliarComputador As Stimulsoft.Controls.StiComboBox
    Friend WithEvents CbAuxiliarImpressora As Stimulsoft.Controls.StiComboBox
    Friend WithEvents CbAuxiliarPorta As Stimulsoft.Controls.StiComboBox
    Friend WithEvents StiGroupBox4 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cbSetor As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbPortaX64 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtLicenca As Controles.TextoNumerico
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbVenda As Stimulsoft.Controls.StiComboBox
    Friend WithEvents chk2500 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TxtNomePontoProducao As Controles.TextoNumerico
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents chkExpandido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConferencia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtRFInicial As Controles.TextoNumerico
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtRFFinal As Controles.TextoNumerico
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CbNome As Stimulsoft.Controls.StiComboBox
    Friend WithEvents tbControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tpImpressora As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tpx64 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtIP As Controles.TextoNumerico
    Friend WithEvents txtIPAux As Controles.TextoNumerico
    Friend WithEvents LBL_IPouPC As System.Windows.Forms.Label
    Friend WithEvents LBL_IPouPCaUX As System.Windows.Forms.Label
End Class
