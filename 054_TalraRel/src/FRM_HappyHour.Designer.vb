Partial Class FRM_HappyHour
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents colQui As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSex As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSab As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coLDom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents    Label13                            As Label
    Friend WithEvents    Label12                            As Label
    Friend WithEvents    txtPrecoComDesconto                As Controles.TextoNumerico
    Friend WithEvents    txtPrecoVenda                      As Controles.TextoNumerico
    Friend WithEvents    btnMenuInserirFicha                As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents    btnMenuGravarDadosFicha            As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents    lblBarraRodape                     As DevExpress.XtraEditors.LabelControl
    Friend WithEvents    txtHoraInicio                      As Controles.TextoNumerico

    Private FrmOpen     As Boolean = True
    Private FrmBloked   As Boolean = False

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PanelControl2             As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GBoxContaSelecionada      As System.Windows.Forms.GroupBox
    Friend WithEvents gcProdutosHappyHour       As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1                 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNomeProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCodProdutoPai As Controles.TextoNumerico
    Friend WithEvents txtUnidadeProdutoPai As Controles.TextoNumerico
    Friend WithEvents txtGrupoProdutoPai As Controles.TextoNumerico
    Friend WithEvents txtSubgrupoProdutoPai As Controles.TextoNumerico
    Friend WithEvents txtNomeProdutoPai As Controles.TextoNumerico
    Friend WithEvents txtCustoProdutoPai As Controles.TextoNumerico
End Class
