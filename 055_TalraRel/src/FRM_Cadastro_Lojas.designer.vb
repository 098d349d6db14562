Partial Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Disposição
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonAnterior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents txtPais As Controles.TextoNumerico
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtDDI As Controles.TextoNumerico
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuNovo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExcluir As Pelvatra.PowerTouch.PowerButtonMenuItem
#Region "Propriedades públicas"

    'Variáveis relacionadas a permissões
    Public allowInsert As Boolean 'Permissão para inserir
    Public allowUpdate As Boolean 'Permissão para editar
    Public allowDelete As Boolean 'Permissão para excluir

#End Region

#Region "Propriedades privadas"

    'Tela aberta
    Private inserindo As Boolean = False

    'Número selecionado
    Private rowNumber As Double

    'Verifica se o frmOpen está aberto, desta forma ao fechar a janela ele sabe que pode fechar
    'as outras abas abertas porque a janela pai está fechada.
    Private frmOpen As Boolean = True

#End Region

    'Placeholder necessário para o Designer
    Private components As System.ComponentModel.IContainer

    '''<summary>
    '''Control txtTaxaFranquia.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtTaxaFranquia As Global.Controles.TextoNumerico

    '''<summary>
    '''Control lblEstado.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblEstado As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control lblTaxaPropaganda.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblTaxaPropaganda As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control cbEstado.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents cbEstado As Global.Stimulsoft.Controls.StiComboBox

    '''<summary>
    '''Control txtTaxaPropaganda.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtTaxaPropaganda As Global.Controles.TextoNumerico

    '''<summary>
    '''Control lblBairro.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblBairro As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control txtNoLoja.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtNoLoja As Global.Controles.TextoNumerico

    '''<summary>
    '''Control StiOutlookBarInfosProdutos.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents StiOutlookBarInfosProdutos As Global.Stimulsoft.Controls.StiOutlookBar

    '''<summary>
    '''Control txtBairro.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtBairro As Global.Controles.TextoNumerico

    '''<summary>
    '''Control lblNoLoja.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblNoLoja As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control ColunaCidade.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents ColunaCidade As Global.DevExpress.XtraGrid.Columns.GridColumn

    '''<summary>
    '''Control lblDataAtualizacao.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblDataAtualizacao As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control lblNomeLoja.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblNomeLoja As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control ColunaEstado.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents ColunaEstado As Global.DevExpress.XtraGrid.Columns.GridColumn

    '''<summary>
    '''Control txtDataAtualizacao.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtDataAtualizacao As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control txtNomeLoja.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtNomeLoja As Global.Controles.TextoNumerico

    '''<summary>
    '''Control ColunaTelefone.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents ColunaTelefone As Global.DevExpress.XtraGrid.Columns.GridColumn

    '''<summary>
    '''Control ColunaDDD.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents ColunaDDD As Global.DevExpress.XtraGrid.Columns.GridColumn

    '''<summary>
    '''Control lblTelefone.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblTelefone As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control lblFax.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblFax As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control txtTelefone.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtTelefone As Global.Controles.TextoNumerico

    '''<summary>
    '''Control lblOperador.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblOperador As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control txtFax.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtFax As Global.Controles.TextoNumerico

    '''<summary>
    '''Control lblCEP.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblCEP As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control ColunaCodigoLoja.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents ColunaCodigoLoja As Global.DevExpress.XtraGrid.Columns.GridColumn

    '''<summary>
    '''Control txtCEP.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtCEP As Global.Controles.TextoNumerico

    '''<summary>
    '''Control txtCNPJ.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtCNPJ As Global.Controles.TextoNumerico

    '''<summary>
    '''Control GroupBox1.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents GroupBox1 As Global.System.Windows.Forms.GroupBox

    '''<summary>
    '''Control txtEndereco.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtEndereco As Global.Controles.TextoNumerico

    '''<summary>
    '''Control ColunaNomeLoja.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents ColunaNomeLoja As Global.DevExpress.XtraGrid.Columns.GridColumn

    '''<summary>
    '''Control lblEndereco.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblEndereco As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control lblCNPJ.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblCNPJ As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control txtWebservice.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtWebservice As Global.Controles.TextoNumerico

    '''<summary>
    '''Control txtIE.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtIE As Global.Controles.TextoNumerico

    '''<summary>
    '''Control txtRazaoSocial.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtRazaoSocial As Global.Controles.TextoNumerico

    '''<summary>
    '''Control lblIE.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblIE As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control txtVencimentoContrato.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtVencimentoContrato As Global.Controles.TextoNumerico

    '''<summary>
    '''Control PbMenuFocoPesquisa.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents PbMenuFocoPesquisa As Global.Pelvatra.PowerTouch.PowerButtonMenuItem

    '''<summary>
    '''Control txtAmbiente.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtAmbiente As Global.Controles.TextoNumerico

    '''<summary>
    '''Control lblAmbiente.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblAmbiente As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control txtDDD.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtDDD As Global.Controles.TextoNumerico

    '''<summary>
    '''Control OutlookPanelAdicionais.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents OutlookPanelAdicionais As Global.Stimulsoft.Controls.StiOutlookPanel

    '''<summary>
    '''Control txtMetragem.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtMetragem As Global.Controles.TextoNumerico

    '''<summary>
    '''Control lblDDD.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblDDD As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control lblMetragem.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblMetragem As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control txtDataAbertura.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtDataAbertura As Global.Controles.TextoNumerico

    '''<summary>
    '''Control txtNumero.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtNumero As Global.Controles.TextoNumerico

    '''<summary>
    '''Control lblDataAbertura.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblDataAbertura As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control lblVencimentoContrato.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblVencimentoContrato As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control txtComplemento.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtComplemento As Global.Controles.TextoNumerico

    '''<summary>
    '''Control cbCRT.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents cbCRT As Global.Stimulsoft.Controls.StiComboBox

    '''<summary>
    '''Control cbCidade.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents cbCidade As Global.Stimulsoft.Controls.StiComboBox

    '''<summary>
    '''Control lblObservacão.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblObservacão As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control lblCidade.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblCidade As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control txtCidade.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtCidade As Global.Controles.TextoNumerico

    '''<summary>
    '''Control txtObservacao.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtObservacao As Global.Controles.TextoNumerico

    '''<summary>
    '''Control Label3.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents Label3 As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control Label1.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents Label1 As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control txtEmail.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtEmail As Global.Controles.TextoNumerico

    '''<summary>
    '''Control lblEmail.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblEmail As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control Label5.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents Label5 As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control Label4.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents Label4 As Global.System.Windows.Forms.Label

    '''<summary>
    '''Control txtContato.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents txtContato As Global.Controles.TextoNumerico

    '''<summary>
    '''Control GroupBox2.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents GroupBox2 As Global.System.Windows.Forms.GroupBox

    '''<summary>
    '''Control lblContato.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Friend WithEvents lblContato As Global.System.Windows.Forms.Label

    Friend WithEvents lblCidadeAntiga As Global.System.Windows.Forms.Label
    Friend WithEvents lblDDI As Global.System.Windows.Forms.Label
    Friend WithEvents lblPais As Global.System.Windows.Forms.Label
    Friend WithEvents Label2 As Global.System.Windows.Forms.Label
    Friend WithEvents lblTaxaFranquia As System.Windows.Forms.Label
End Class
