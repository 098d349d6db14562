Partial Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnMenuImprimirListagem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimirEtiquetas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExporta As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTxt As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents colNumero As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colComplemento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtNomeTimeFutebol As Controles.TextoNumerico
    Friend WithEvents lblTimeFutebol As System.Windows.Forms.Label
    Friend WithEvents ColNomeTimeFutebol As DevExpress.XtraGrid.Columns.GridColumn
    Public Sub New()

        PS = New DevExpress.XtraPrinting.PrintingSystem()

        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicionar qualquer inicialização após a chamada InitializeComponent().

    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents lblEndereco As System.Windows.Forms.Label
    Friend WithEvents txtEndereco As Controles.TextoNumerico
    Friend WithEvents txtBairro As Controles.TextoNumerico
    Friend WithEvents lblBairro As System.Windows.Forms.Label
    Friend WithEvents txtCidade As Controles.TextoNumerico
    Friend WithEvents lblCidade As System.Windows.Forms.Label
    Friend WithEvents cbEstado As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtCEP As Controles.TextoNumerico
    Friend WithEvents lblCEP As System.Windows.Forms.Label
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents txtFax As Controles.TextoNumerico
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtTelefone As Controles.TextoNumerico
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents lblObservacao As System.Windows.Forms.Label
    Friend WithEvents txtDDD As Controles.TextoNumerico
    Friend WithEvents lblDDD As System.Windows.Forms.Label
    Friend WithEvents txtObservacao As Controles.TextoNumerico
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents lblDataNascimento As System.Windows.Forms.Label
    Friend WithEvents txtNomeCliente As Controles.TextoNumerico
    Friend WithEvents lblNomeCliente As System.Windows.Forms.Label
    Friend WithEvents lblCodigoCliente As System.Windows.Forms.Label
    Friend WithEvents txtTipoCliente As Controles.TextoNumerico
    Friend WithEvents lblTipoCliente As System.Windows.Forms.Label
    Friend WithEvents txtLojaOrigem As Controles.TextoNumerico
    Friend WithEvents lblLojaOrigem As System.Windows.Forms.Label
    Friend WithEvents chkFidelidade As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFoto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents OutlookPanelFoto As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIdadeInicio As Controles.TextoNumerico
    Friend WithEvents txtIdadeFim As Controles.TextoNumerico
    Friend WithEvents RdHomem As Stimulsoft.Controls.StiRadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoClienteInicial As Controles.TextoNumerico
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIdade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColHomem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEnd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBairro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCEP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMalaDireta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEstado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtCodigoClienteFinal As Controles.TextoNumerico
    Friend WithEvents txtMesAniversario As Controles.TextoNumerico
    Friend WithEvents txtDiaAniversario As Controles.TextoNumerico
    Friend WithEvents RdAmbos As Stimulsoft.Controls.StiRadioButton
    Friend WithEvents RdMulher As Stimulsoft.Controls.StiRadioButton
End Class
